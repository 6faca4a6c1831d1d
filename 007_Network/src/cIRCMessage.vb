''' <summary>
''' One line received from the IRC server, split into prefix, command and parameters
''' (":nick!user@host PRIVMSG #chan :hello" gives Nick "nick", Command "PRIVMSG",
''' Params {"#chan", "hello"}).
''' </summary>
Public Class cIRCMessage
    Public Property Raw As String = ""
    Public Property Prefix As String = ""
    Public Property Command As String = ""
    Public Property Params As New List(Of String)

    ''' <summary>The nick of the sender: the prefix up to "!".</summary>
    Public ReadOnly Property Nick As String
        Get
            Dim i As Integer = Prefix.IndexOf("!"c)
            Return If(i >= 0, Prefix.Substring(0, i), Prefix)
        End Get
    End Property

    ''' <summary>Parameter i, or "" when the line has fewer.</summary>
    Public Function Param(ByVal i As Integer) As String
        Return If(i < Params.Count, Params(i), "")
    End Function

    ''' <summary>The last parameter (the text after " :").</summary>
    Public ReadOnly Property Trailing As String
        Get
            Return If(Params.Count > 0, Params(Params.Count - 1), "")
        End Get
    End Property

    Public Shared Function Parse(ByVal Line As String) As cIRCMessage
        Dim m As New cIRCMessage With {.Raw = Line}
        Dim rest As String = Line
        If rest.StartsWith(":") Then
            Dim sp As Integer = rest.IndexOf(" "c)
            If sp < 0 Then sp = rest.Length
            m.Prefix = rest.Substring(1, sp - 1)
            rest = rest.Substring(Math.Min(sp + 1, rest.Length))
        End If
        Dim trail As Integer = rest.IndexOf(" :")
        Dim head As String = If(trail >= 0, rest.Substring(0, trail), rest)
        Dim parts() As String = head.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        If parts.Length > 0 Then m.Command = parts(0).ToUpperInvariant
        For i As Integer = 1 To parts.Length - 1
            m.Params.Add(parts(i))
        Next
        If trail >= 0 Then m.Params.Add(rest.Substring(trail + 2))
        Return m
    End Function
End Class

''' <summary>A chat user: the nick shown in the users list, and the client's own details.</summary>
Public Class UserInfo
    Public Property Nick As String = ""
    Public Property User As String = ""
    Public Property Email As String = ""
    ''' <summary>The real-name text sent with USER.</summary>
    Public Property Message As String = ""

    Public Sub New()
    End Sub

    Public Sub New(ByVal Nick As String)
        Me.Nick = Nick
    End Sub

    Public Overrides Function ToString() As String
        Return Nick
    End Function
End Class
