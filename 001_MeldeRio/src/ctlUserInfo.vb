Imports MainWrk

''' <summary>
''' A user's record (PROVIDERS) in frmUserInfo: name, kind, role, status and password. Only an
''' administrator may change a role while roles are enabled.
''' </summary>
Public Class ctlUserInfo

    ''' <summary>The form that opened the record; a users list there is reloaded after a save.</summary>
    Public Property CallerForm As Form

    ''' <summary>
    ''' The record the control edits. FillFormWithObjectData reads it and btnSave_Click writes every
    ''' field back into it before SaveProvider, so it must be set before either is called.
    ''' </summary>
    Public Property objProvider As cProvider

    ''' <summary>
    ''' Set to False after a successful save; nothing in this control reads it.
    ''' </summary>
    Public Property NewRecord As Boolean

    ''' <summary>
    ''' Starts True because nothing has been edited yet. The initializer bypasses the property, so
    ''' Save starts in whatever enabled state the designer gave it.
    ''' </summary>
    Private m_DataSaved As Boolean = True
    ''' <summary>
    ''' True while FillFormWithObjectData writes the fields, so the change handlers it triggers
    ''' don't mark the record unsaved.
    ''' </summary>
    Private Loading As Boolean

    ''' <summary>Save is enabled exactly while there are unsaved changes.</summary>
    Public Property DataSaved As Boolean
        Get
            Return m_DataSaved
        End Get
        Set(ByVal value As Boolean)
            m_DataSaved = value
            btnSave.Enabled = Not value
        End Set
    End Property

    ''' <summary>The names of the provider types, by modEnums.ProviderType (Atomo, Iatros, Odontiatros, Ergastirio).</summary>
    Public Shared ReadOnly ProviderTypeNames As String() = {"Person", "Doctor", "Dentist", "Laboratory"}

    Public Sub New()
        InitializeComponent()
        ' Each type item's Id is its index in ProviderTypeNames, so SelectItem finds a
        ' ProviderType of 2 at "Dentist" and btnSave_Click turns that item back into 2.
        For iType As Integer = 0 To ProviderTypeNames.Length - 1
            cboProviderType.Properties.Items.Add(New GenLib.cGeneralObject(iType, ProviderTypeNames(iType)))
        Next
        ' Role items carry the integer value of cUserRole.Roles, the same number kept in
        ' objProvider.Role.
        cboRole.Properties.Items.Add(New GenLib.cGeneralObject(CInt(cUserRole.Roles.Doctor), "Doctor"))
        cboRole.Properties.Items.Add(New GenLib.cGeneralObject(CInt(cUserRole.Roles.Secretary), "Secretary"))
        cboRole.Properties.Items.Add(New GenLib.cGeneralObject(CInt(cUserRole.Roles.Administrator), "Administrator"))
        ' Starting on the first type and role means SelectedItem is never Nothing when a new
        ' record is saved without FillFormWithObjectData.
        cboProviderType.SelectedIndex = 0
        cboRole.SelectedIndex = 0
    End Sub

    ''' <summary>Shows objProvider in the fields.</summary>
    Public Sub FillFormWithObjectData()
        ' The Finally clears Loading even when a field write throws, such as when objProvider is
        ' Nothing, so later edits still enable Save.
        Loading = True
        Try
            txtName.Text = objProvider.Name
            txtLastName.Text = objProvider.LastName
            ' If no item carries the Id, SelectItem changes nothing and the combo keeps its
            ' earlier choice, which is the first item after construction.
            SelectItem(cboProviderType, CInt(objProvider.ProviderType))
            SelectItem(cboRole, objProvider.Role)
            chInactive.Checked = (objProvider.Status = cProvider.ProviderStatus.Inactive)
            txtPassword.Text = objProvider.Password
        Finally
            Loading = False
        End Try
    End Sub

    Private Sub SelectItem(ByVal cbo As DevExpress.XtraEditors.ComboBoxEdit, ByVal Id As Integer)
        For i As Integer = 0 To cbo.Properties.Items.Count - 1
            ' The loop does not stop at a match, so if Ids repeated the last matching item would
            ' be selected.
            If CType(cbo.Properties.Items(i), GenLib.cGeneralObject).GetIDAsInteger = Id Then cbo.SelectedIndex = i
        Next
    End Sub

    Private Sub ctlUserInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DesignMode Then Exit Sub
        ' The role can be changed when there is no active user role or when that role is
        ' administrator.
        cboRole.Enabled = PubActiveUserRole Is Nothing OrElse PubActiveUserRole.IsAdministrator
    End Sub

    Private Sub Field_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.EditValueChanged, txtLastName.EditValueChanged, cboProviderType.SelectedIndexChanged, cboRole.SelectedIndexChanged, chInactive.CheckedChanged, txtPassword.TextChanged
        If Not Loading Then DataSaved = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' The name is trimmed first, so a name of only spaces counts as empty and nothing is
            ' written.
            If txtName.Text.Trim = "" Then
                MessageBox.Show(String.Format(rm.GetString("PLEASE_FILL_IN_FIELD"), lblName.Text), rm.GetString("CANNOT_SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                txtName.Focus()
                Exit Sub
            End If
            Cursor.Current = Cursors.WaitCursor
            objProvider.Name = txtName.Text.Trim
            objProvider.LastName = txtLastName.Text.Trim
            ' The item's Id is cast straight to modEnums.ProviderType, which depends on the names
            ' array following that enum's order.
            objProvider.ProviderType = CType(CType(cboProviderType.SelectedItem, GenLib.cGeneralObject).GetIDAsInteger, modEnums.ProviderType)
            objProvider.Role = CType(cboRole.SelectedItem, GenLib.cGeneralObject).GetIDAsInteger
            objProvider.Status = If(chInactive.Checked, cProvider.ProviderStatus.Inactive, cProvider.ProviderStatus.Active)
            ' Unlike the names, the password is stored untrimmed, exactly as typed.
            objProvider.Password = txtPassword.Text
            ' If SaveProvider throws, the Catch shows the error, DataSaved stays False and the
            ' form stays open.
            objProvider.SaveProvider(PubObjDB)
            NewRecord = False
            DataSaved = True
            ' The users list that opened the record shows the change.
            Dim frmUsers As frmUserPermissions = TryCast(CallerForm, frmUserPermissions)
            ' Only a frmUserPermissions caller has a users grid to reload; any other caller is
            ' skipped.
            If frmUsers IsNot Nothing Then frmUsers.CtlUserPermissionsTabContainer.CtlListUsers.LoadGridData(False)
            If ParentForm IsNot Nothing Then ParentForm.Close()
        Catch ex As Exception
            PubObjErr.ShowBadError(ex, "")
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If ParentForm IsNot Nothing Then ParentForm.Close()
    End Sub

End Class
