''' <summary>
''' A participant's fantasy team. The combos show it by its name.
''' </summary>
Public Class clsMCTPloeg
    Public Property MCTPlgId As String
    Public Property MCTPlgNaam As String
    Public Property MCTPlgOpstellingId As String
    Public Property MCTDlnmrId As String
    Public Property MCTPlgVanafSpeeldag As String
    ''' <summary>
    ''' Counts and match day references are held as strings like the ids, so any arithmetic needs a
    ''' conversion first.
    ''' </summary>
    Public Property MCTPlgAantalTransfers As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' MCTPlgId is not among the parameters and stays Nothing.
    ''' </summary>
    Public Sub New(ByVal sNaam As String, ByVal sOpstellingId As String, ByVal sDlnmrId As String, ByVal sVanafSpeeldag As String, ByVal sAantalTransfers As String)
        MCTPlgNaam = sNaam
        MCTPlgOpstellingId = sOpstellingId
        MCTDlnmrId = sDlnmrId
        MCTPlgVanafSpeeldag = sVanafSpeeldag
        MCTPlgAantalTransfers = sAantalTransfers
    End Sub

    ''' <summary>
    ''' Only the team name is shown.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return MCTPlgNaam
    End Function
End Class
