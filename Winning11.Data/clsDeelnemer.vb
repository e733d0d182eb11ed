''' <summary>
''' A participant. The combos show it by its Naam.
''' </summary>
Public Class clsDeelnemer
    Public Property DlnmrId As String
    Public Property DlnmrNaam As String
    Public Property DlnmrVnaam As String
    Public Property DlnmrGebDatum As String
    Public Property DlnmrAdres As String
    Public Property DlnmrTelNr As String
    Public Property DlnmrEmail As String
    Public Property DlnmrGeslacht As String
    Public Property DlnmrPasswoord As String
    Public Property DlnmrGemeenteId As String

    ''' <summary>
    ''' Leaves every property Nothing, so an instance can be filled property by property after it is
    ''' created.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Sets every field except DlnmrId, which stays Nothing until a caller assigns it.
    ''' </summary>
    Public Sub New(ByVal sNaam As String, ByVal sVnaam As String, ByVal sGebDatum As String, ByVal sAdres As String, ByVal sTelNr As String, _
                   ByVal sEmail As String, ByVal sGeslacht As String, ByVal sPasswoord As String, ByVal sGemeenteId As String)
        DlnmrNaam = sNaam
        DlnmrVnaam = sVnaam
        DlnmrGebDatum = sGebDatum
        DlnmrAdres = sAdres
        DlnmrTelNr = sTelNr
        DlnmrEmail = sEmail
        DlnmrGeslacht = sGeslacht
        DlnmrPasswoord = sPasswoord
        DlnmrGemeenteId = sGemeenteId
    End Sub

    ''' <summary>
    ''' Returns DlnmrNaam alone, without DlnmrVnaam, so two participants with the same DlnmrNaam
    ''' show the same text in a list.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return DlnmrNaam
    End Function
End Class
