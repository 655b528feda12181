''' <summary>
''' Holds the two shared ADO connections and the four column labels that Form8 sets.
''' </summary>
Module Module1

    Public DB1 As New ADODB.Connection
    Public DB2 As New ADODB.Connection

    Public dat1, dat2 As String
    Public cst1, cst2 As String

End Module
