Imports System.Data.OleDb
Imports Winning11.Data

''' <summary>
''' Reads the match days with their dates.
''' </summary>
Public Class clsSpeeldagDA
    ''' <summary>
    ''' Shared mapper for both queries below: each row becomes one clsSpeeldag, with both columns
    ''' converted to trimmed text and a null turned into an empty string.
    ''' </summary>
    Private Shared Function GetSpeeldagen(ByVal oTabel As DataTable) As List(Of clsSpeeldag)
        GetSpeeldagen = New List(Of clsSpeeldag)

        For Each oRow As DataRow In oTabel.Rows
            Dim oSpeeldag As New clsSpeeldag
            oSpeeldag.SpeeldagId = Convert.ToString(oRow("SpeeldagId")).Trim()
            ' StartDatum is kept as text, so any date parsing is left to the caller.
            oSpeeldag.StartDatum = Convert.ToString(oRow("StartDatum")).Trim()

            GetSpeeldagen.Add(oSpeeldag)
        Next
    End Function

    Public Shared Function GetSpeeldag() As List(Of clsSpeeldag)
        Dim sSql As String = "SELECT * FROM Speeldag ORDER BY SpeeldagId"

        Return GetSpeeldagen(clsDatabase.GetDT(sSql))
    End Function

    ''' <summary>
    ''' Returns a list rather than one object, and it is empty when the id is unknown.
    ''' </summary>
    Public Shared Function GetSpeeldagById(ByVal sSpeeldagId As String) As List(Of clsSpeeldag)
        Dim sSql As String = "SELECT * FROM Speeldag WHERE SpeeldagId =?"
        Dim oSpeeldagId As New OleDbParameter("SpeeldagId", sSpeeldagId)

        Return GetSpeeldagen(clsDatabase.GetDT(sSql, oSpeeldagId))
    End Function
End Class
