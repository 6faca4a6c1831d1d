Imports MainWrk
Imports DevExpress.XtraEditors
Imports FirebirdSql.Data.FirebirdClient

''' <summary>
''' The login the start shows when roles are enabled: a user of PROVIDERS and his password. A right
''' password sets PubActiveProvider and PubActiveUserRole from his ROLE.
''' </summary>
Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim t As DataTable = PubObjDB.GetDataSet("SELECT ID, LAST_NAME, NAME FROM PROVIDERS WHERE STATUS = @STATUS ORDER BY LAST_NAME, NAME",
                                                 {New FbParameter("@STATUS", CInt(cProvider.ProviderStatus.Active))}).Tables(0)
        For Each r As DataRow In t.Rows
            cboUsers.Properties.Items.Add(New GenLib.cGeneralObject(r("ID"), (r("LAST_NAME").ToString & " " & r("NAME").ToString).Trim))
        Next
        If cboUsers.Properties.Items.Count > 0 Then cboUsers.SelectedIndex = 0
    End Sub

    ''' <summary>True, with the user and his role set, when the password is the provider's.</summary>
    Public Shared Function Login(ByVal ProviderID As Integer, ByVal Password As String) As Boolean
        Dim oProvider As New cProvider
        If Not oProvider.LoadProvider(ProviderID, PubObjDB) OrElse oProvider.Status <> cProvider.ProviderStatus.Active OrElse oProvider.Password <> Password Then Return False
        PubActiveProvider = oProvider
        PubActiveUserRole = New cUserRole(oProvider.Role)
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim oUser As GenLib.cGeneralObject = TryCast(cboUsers.SelectedItem, GenLib.cGeneralObject)
            If oUser IsNot Nothing AndAlso Login(oUser.GetIDAsInteger, txtPassword.Text) Then
                DialogResult = DialogResult.OK
            Else
                XtraMessageBox.Show(rm.GetString("WRONG_PASSWORD"), rm.GetString("LOGIN"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtPassword.Text = ""
                txtPassword.Focus()
            End If
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        End Try
    End Sub
End Class
