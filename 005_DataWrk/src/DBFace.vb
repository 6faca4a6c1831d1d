''' <summary>
''' The SQL dialect of the database behind a cData (how dates, booleans and reserved words are
''' written), the Clone a worker thread takes of its cData, and the ServiceOutput messages of the
''' server's backup and restore services.
''' </summary>
Public Class DBFace
    Public Event ServiceOutput(ByVal Message As String)

    Private ReadOnly m_Owner As cData

    Public Sub New(ByVal Owner As cData)
        m_Owner = Owner
    End Sub

    ''' <summary>The character a date literal is enclosed in.</summary>
    Public Function GetDateSQLChar() As String
        Return "'"
    End Function

    ''' <summary>A boolean as the schema stores it (SMALLINT 1 or 0).</summary>
    Public Function GetBool(ByVal Value As Boolean) As String
        Return If(Value, "1", "0")
    End Function

    ''' <summary>A column named after a reserved word, quoted.</summary>
    Public Function UseReservedKeywordForSQL(ByVal Name As String) As String
        Return """" & Name.ToUpperInvariant() & """"
    End Function

    ''' <summary>A new database object of the same kind, with no connection yet.</summary>
    Public Function Clone() As cData
        Return New cData()
    End Function

    ''' <summary>Passes a message of the server's services on to ServiceOutput.</summary>
    Public Sub OnServiceOutput(ByVal Message As String)
        RaiseEvent ServiceOutput(Message)
    End Sub
End Class
