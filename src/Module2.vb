''' <summary>
''' Holds program-wide shared state: one ADODB connection plus public variables.
''' </summary>
Module Module2

    ''' <summary>
    ''' Created closed; it must be opened before running commands.
    ''' </summary>
    Public DB As New ADODB.Connection
    Public fd As String
    Public tm As Integer = 0
    Public lx As Integer
    Public ly As Integer

End Module
