' Stand-in for Access's OLE DB provider (System.Data.OleDb), which cannot be had here: Mono's own
' OleDb throws "OleDb is not implemented". It is compiled into Winning11DA, where it takes the
' place of System.Data's types, and hands every statement on to SQLite through Mono.Data.Sqlite.
' It holds only the members the data access calls, and keeps what the given SQL relies on in
' Access: ? parameters bound by position, DELETE * FROM, relationships enforced, and a column that
' two joined tables share named Table.Column.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        ''' <summary>
        ''' Only the Data Source of the connection string is used: it names the SQLite file.
        ''' </summary>
        Public Sub New(ByVal sConnectionString As String)
            Dim oBuilder As New Common.DbConnectionStringBuilder()
            oBuilder.ConnectionString = sConnectionString
            Sqlite = New SqliteConnection("Data Source=" & CStr(oBuilder("Data Source")))
        End Sub

        Public Sub Open()
            Sqlite.Open()
            ' Access always enforces its relationships; SQLite only once this is set on the connection.
            Using cmnd As New SqliteCommand("PRAGMA foreign_keys = ON", Sqlite)
                cmnd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(ByVal sName As String, ByVal oValue As Object)
            ParameterName = sName
            Value = oValue
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function Add(ByVal oParameter As OleDbParameter) As OleDbParameter
            Items.Add(oParameter)
            Return oParameter
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly oConnection As OleDbConnection

        Public Property CommandText As String
        Public Property CommandType As Global.System.Data.CommandType
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Friend Sub New(ByVal oConn As OleDbConnection)
            oConnection = oConn
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmnd As SqliteCommand = ToSqlite()
                Return cmnd.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            ' Access takes "DELETE * FROM", SQLite only "DELETE FROM".
            Dim sSql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim cmnd As New SqliteCommand(sSql, oConnection.Sqlite)
            ' As in Access, each ? takes the next parameter in the order they were added; names are not used.
            For Each oParameter As OleDbParameter In Parameters.Items
                Dim prm As New SqliteParameter()
                prm.Value = oParameter.Value
                cmnd.Parameters.Add(prm)
            Next
            Return cmnd
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly oSelectCommand As OleDbCommand

        Public Sub New(ByVal oCommand As OleDbCommand)
            oSelectCommand = oCommand
        End Sub

        ''' <summary>
        ''' Runs the command and adds the rows it returns to the table. As in Access, a column whose
        ''' name more than one of the joined tables has comes back as Table.Column.
        ''' </summary>
        Public Function Fill(ByVal oTabel As DataTable) As Integer
            Using cmnd As SqliteCommand = oSelectCommand.ToSqlite(), oReader As SqliteDataReader = cmnd.ExecuteReader()
                If oReader.FieldCount = 0 Then Return 0
                Dim oSchema As DataTable = oReader.GetSchemaTable()
                Dim aNamen As New List(Of String)
                For i As Integer = 0 To oReader.FieldCount - 1
                    ' SQLite gives the second of two columns named DagId as "DagId:1".
                    Dim sKolom As String = Convert.ToString(oSchema.Rows(i)("BaseColumnName"))
                    aNamen.Add(If(sKolom <> "" AndAlso Regex.IsMatch(oReader.GetName(i), "^" & Regex.Escape(sKolom) & ":\d+$"), sKolom, oReader.GetName(i)))
                Next
                For i As Integer = 0 To oReader.FieldCount - 1
                    Dim sNaam As String = aNamen(i)
                    If aNamen.FindAll(Function(s) String.Equals(s, sNaam, StringComparison.OrdinalIgnoreCase)).Count > 1 Then
                        sNaam = CStr(oSchema.Rows(i)("BaseTableName")) & "." & sNaam
                    End If
                    oTabel.Columns.Add(sNaam, GetType(Object))
                Next
                Dim aWaarden(oReader.FieldCount - 1) As Object
                While oReader.Read()
                    oReader.GetValues(aWaarden)
                    oTabel.Rows.Add(aWaarden)
                End While
                Return oTabel.Rows.Count
            End Using
        End Function
    End Class
End Namespace
