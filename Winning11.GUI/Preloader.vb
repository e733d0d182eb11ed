Public NotInheritable Class Preloader

    Private Sub Preloader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the title of the application.
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' Without a title, a name like Winning11.GUI loses its last dotted part and shows as
            ' Winning11.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        'Format the version information using the text set into the version control at design time as the
        'formatting string.  This allows for effective localization if desired.
        Me.Version.Text = System.String.Format(Me.Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Me.Copyright.Text = My.Application.Info.Copyright
    End Sub

End Class
