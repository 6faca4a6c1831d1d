Imports DataWrk
Imports FirebirdSql.Data.FirebirdClient

''' <summary>The charges of an account holder (CHARGES, by HOST and HOSTID) and their totals.</summary>
Public Class cCharge
    Private ReadOnly m_DB As cData

    Public Sub New(ByVal oDB As cData)
        m_DB = oDB
    End Sub

    ''' <summary>The total of the holder's charges.</summary>
    Public Function Sum(ByVal Host As modEnums.Hosts, ByVal HostID As String) As Double
        Return Total("CHARGES", Host, HostID)
    End Function

    ''' <summary>The holder's balance: charges less payments.</summary>
    Public Function GetChargesPaymentsTotal(ByVal Host As modEnums.Hosts, ByVal HostID As String) As Double
        Return Total("CHARGES", Host, HostID) - Total("PAYMENTS", Host, HostID)
    End Function

    Private Function Total(ByVal Table As String, ByVal Host As modEnums.Hosts, ByVal HostID As String) As Double
        Dim Value As Object = m_DB.ExecuteScalar("SELECT SUM(THEVALUE) FROM " & Table & " WHERE ""HOST"" = @HOST AND HOSTID = @HOSTID",
                                                 {New FbParameter("@HOST", CInt(Host)), New FbParameter("@HOSTID", CInt(Val(HostID)))})
        Return If(IsDBNull(Value) OrElse Value Is Nothing, 0, CDbl(Value))
    End Function
End Class
