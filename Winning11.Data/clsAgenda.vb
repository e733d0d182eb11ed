''' <summary>
''' An entry in the agenda: an activity on a day and hour with a teacher.
''' </summary>
Public Class clsAgenda
    Public Property Id As String
    Public Property Dag As String
    Public Property Uur As String
    Public Property ActiviteitId As String
    Public Property LeraarId As String
End Class
