Imports System.Reflection

''' <summary>
''' frmWinning11 as the program shows it, driven as a user drives it. Every message box that an
''' action shows is answered with its default button (Yes, or OK) and its text is kept.
''' </summary>
Friend Class Scherm
    Implements IDisposable

    Public ReadOnly Form As New frmWinning11

    Public Sub New(Optional ByVal sTab As String = "tabDeelnemers")
        Form.Show()
        Toon(sTab)
    End Sub

    Public Sub Toon(ByVal sTab As String)
        Form.tabControl.SelectedTab = Form.tabControl.TabPages(sTab)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the action and gives the texts of the message boxes it showed.
    ''' </summary>
    Public Function Doe(ByVal oActie As Action) As List(Of String)
        Dim aBerichten As New List(Of String)
        Dim oTimer As New Timer()
        oTimer.Interval = 50
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If oForm.AcceptButton IsNot Nothing Then
                                            Dim oTekst As FieldInfo = oForm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                            aBerichten.Add(If(oTekst Is Nothing, oForm.Text, CStr(oTekst.GetValue(oForm))))
                                            oForm.AcceptButton.PerformClick()
                                        End If
                                    Next
                                End Sub
        oTimer.Start()
        Try
            oActie()
        Finally
            oTimer.Stop()
            oTimer.Dispose()
        End Try
        Return aBerichten
    End Function

    Public Function Klik(ByVal oKnop As ToolStripButton) As List(Of String)
        Return Doe(Sub() oKnop.PerformClick())
    End Function

    Public Function Nieuw() As List(Of String)
        Return Klik(Form.tsbNieuw)
    End Function

    Public Function Bewerken() As List(Of String)
        Return Klik(Form.tsbBewerken)
    End Function

    Public Function Opslaan() As List(Of String)
        Return Klik(Form.tsbOpslaan)
    End Function

    Public Function Verwijderen() As List(Of String)
        Return Klik(Form.tsbVerwijderen)
    End Function

    ''' <summary>
    ''' Chooses the item that shows this text, as a click in the list does.
    ''' </summary>
    Public Sub Kies(ByVal cbo As ComboBox, ByVal sTekst As String)
        Dim iIndex As Integer = cbo.FindStringExact(sTekst)
        Assert.That(iIndex, Iz.GreaterThanOrEqualTo(0), cbo.Name & " holds no " & sTekst)
        cbo.SelectedIndex = iIndex
    End Sub

    Public Function Teksten(ByVal cbo As ComboBox) As List(Of String)
        Return cbo.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
    End Sub
End Class

''' <summary>
''' A fixture whose every test starts the form on a fresh filled database, on its own tab.
''' </summary>
Public MustInherit Class SchermTests
    Private ReadOnly sTab As String
    Friend oScherm As Scherm
    Friend f As frmWinning11

    Protected Sub New(ByVal sTabNaam As String)
        sTab = sTabNaam
    End Sub

    ''' <summary>
    ''' What a fixture adds to the database before the form is opened.
    ''' </summary>
    Protected Overridable Sub Vul()
    End Sub

    <SetUp>
    Public Sub Open()
        TestDatabase.NieuwGevuld()
        Vul()
        oScherm = New Scherm(sTab)
        f = oScherm.Form
    End Sub

    <TearDown>
    Public Sub Sluit()
        oScherm.Dispose()
    End Sub
End Class
