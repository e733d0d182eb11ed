' Partial Windows Forms class that builds its controls in the constructor, releases its component
' container on disposal before the base form, and holds the control references plus several flag
' and string fields.
Imports Winning11.Data
Imports Winning11.DA

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWinning11
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, otherwise every WithEvents control field stays Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal; a finalizer call with disposing False
        ' skips them, and the Nothing check covers a form without designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, after its components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; assigning a new control to a field
    ''' moves its handlers to that control.
    ''' </summary>
    Friend WithEvents txtScoresSpelerId As System.Windows.Forms.TextBox
    Friend WithEvents cboAllespelers As System.Windows.Forms.ComboBox
    Friend WithEvents txtStrafpuntenTegen As System.Windows.Forms.TextBox
    Friend WithEvents txtPuntenCleansheet As System.Windows.Forms.TextBox
    Friend WithEvents txtPunten45min As System.Windows.Forms.TextBox
    Friend WithEvents txtPuntenAanbieder As System.Windows.Forms.TextBox
    Friend WithEvents txtPuntenGoal As System.Windows.Forms.TextBox
    Friend WithEvents cboAlleploegen As System.Windows.Forms.ComboBox
    Friend WithEvents btnAnnuleren4 As System.Windows.Forms.Button
    Friend WithEvents cboScoresSpeeldagen2 As System.Windows.Forms.ComboBox
    Friend WithEvents tabEKPloeg As System.Windows.Forms.TabPage
    Friend WithEvents cboEKPloegen As System.Windows.Forms.ComboBox
    Friend WithEvents txtEKPloegId As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtEKPloegNaam As System.Windows.Forms.TextBox
    Friend WithEvents btnAnnuleren5 As System.Windows.Forms.Button

    Private blnBewerken As Boolean
    Private blnNieuw As Boolean
    ''' <summary>
    ''' These strings start as Nothing until assigned.
    ''' </summary>
    Private sGmnteId, sPostcode, sOpstelling As String
    Private sLaatstePloegId As String
    Private blnOpslaan As Boolean = False
End Class
