''' <summary>
''' The general dates of the competition.
''' </summary>
Public Class clsAlgemeneInfo
    Public Property StartDatum As String
    Public Property EindDatum As String
    Public Property StartTransferDatum As String
End Class
