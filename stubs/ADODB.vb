' Stand-in for the ADODB COM library, which this machine can't have. It holds only the members
' that the program calls and hands each SQL text unchanged to SQLite through Mono.Data.Sqlite.

Public Enum CursorTypeEnum
    adOpenForwardOnly = 0
End Enum

Public Enum LockTypeEnum
    adLockOptimistic = 3
End Enum

Public Class Connection

    Friend cn As SqliteConnection

    ''' <summary>
    ''' Opens the SQLite file that the connection string names, e.g. "Data Source=/path/DB1.db".
    ''' </summary>
    Public Sub Open(ConnectionString As String)
        cn = New SqliteConnection(ConnectionString)
        cn.Open()
    End Sub

    Public Sub Execute(CommandText As String)
        Using cmd As New SqliteCommand(CommandText, cn)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class

Public Class Field
    Public Value As Object
End Class

''' <summary>
''' A forward-only cursor: EOF is True once MoveNext passes the last row, or at Open when there is
''' none.
''' </summary>
Public Class Recordset

    Private rd As SqliteDataReader
    Public EOF As Boolean

    Public Sub Open(Source As String, ActiveConnection As Connection, CursorType As CursorTypeEnum, LockType As LockTypeEnum)
        rd = New SqliteCommand(Source, ActiveConnection.cn).ExecuteReader()
        MoveNext()
    End Sub

    Public Sub MoveNext()
        EOF = Not rd.Read()
    End Sub

    Public ReadOnly Property Fields(Index As Integer) As Field
        Get
            Return New Field With {.Value = rd.GetValue(Index)}
        End Get
    End Property

    Public Sub Close()
        rd.Close()
    End Sub

End Class
