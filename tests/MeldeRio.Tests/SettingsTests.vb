Imports Xunit
Imports MeldeRio
Imports MainWrk

''' <summary>Contacts, users and roles, backup and restore, options and bridges, from the main window.</summary>
Public Class SettingsTests

    ''' <summary>Runs the message loop until Done holds or the seconds pass; returns Done.</summary>
    Private Shared Function WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 20) As Boolean
        Dim dEnd As Date = Now.AddSeconds(Seconds)
        ' The condition is checked before the first pass, so a condition that already holds
        ' returns at once.
        While Not Done() AndAlso Now < dEnd
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' The last check is returned so callers can assert on it; false means the time ran out.
        Return Done()
    End Function

    ''' <summary>While Work runs, answers each modal dialog it opens with Yes.</summary>
    Private Shared Sub AnsweringDialogs(ByVal Work As Action)
        Using tmr As New Timer With {.Interval = 200}
            AddHandler tmr.Tick, Sub()
                                     ' The open forms are copied to a list first, because closing
                                     ' a dialog changes Application.OpenForms while it is being
                                     ' walked. Each tick answers every modal window with Yes, not
                                     ' just one.
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
                                         If frm.Modal Then frm.DialogResult = DialogResult.Yes
                                     Next
                                 End Sub
            tmr.Start()
            ' Using disposes the timer even if Work throws.
            Work()
        End Using
    End Sub

    Private Shared Sub CloseChildren()
        For Each f As Form In PubFrmMain.MdiChildren.ToList
            f.Close()
        Next
        ' Waiting up to 5 seconds for the children to go means the next menuClick opens a fresh
        ' form.
        WaitFor(Function() PubFrmMain.MdiChildren.Length = 0, 5)
    End Sub

    <Fact>
    Public Sub AContactAddedInlineIsInContacts()
        StartProgram("contacts")
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarContacts.Name)
        Dim ctl As ctlListContacts = PubfrmListContacts.CtlListContacts
        WaitFor(Function() Not ctl.LoadingData)
        With ctl.GridViewListContacts
            .AddNewRow()
            .SetRowCellValue(.FocusedRowHandle, ctl.colLASTNAME, "Epafis")
            ' UpdateCurrentRow commits the new row, and the count below shows it was stored in
            ' CONTACTS.
            .UpdateCurrentRow()
        End With
        Assert.Equal(1, CInt(PubObjDB.ExecuteScalar("SELECT COUNT(*) FROM CONTACTS WHERE LASTNAME = 'Epafis'")))
    End Sub

    <Fact>
    Public Sub AProviderIsAddedAndDeleted()
        StartProgram("providers")
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarUserPermissions.Name)
        Dim ctlUsers As ctlListUsers = PubFrmUserPermissions.CtlUserPermissionsTabContainer.CtlListUsers
        WaitFor(Function() Not ctlUsers.LoadingData)
        ctlUsers.btnAdd.PerformClick()
        ' The user form is not an MDI child, so it is found among the application's open forms.
        Dim frm As frmUserInfo = Application.OpenForms.OfType(Of frmUserInfo).Single
        frm.CtlUserInfo.txtName.Text = "Giorgos"
        frm.CtlUserInfo.txtLastName.Text = "Iatrou"
        frm.CtlUserInfo.btnSave.PerformClick()
        Dim Id As Integer = CInt(PubObjDB.ExecuteScalar("SELECT ID FROM PROVIDERS WHERE LAST_NAME = 'Iatrou'"))
        ' LocateByValue returns a negative handle until the reloaded list holds the new ID.
        Assert.True(WaitFor(Function() Not ctlUsers.LoadingData AndAlso ctlUsers.GridViewListUsers.LocateByValue(0, ctlUsers.colID, Id) >= 0))
        ctlUsers.SelectRowByUserID(Id)
        ' The delete confirmation is answered Yes.
        AnsweringDialogs(Sub() ctlUsers.btnDelete.PerformClick())
        Assert.Equal(0, CInt(PubObjDB.ExecuteScalar("SELECT COUNT(*) FROM PROVIDERS WHERE LAST_NAME = 'Iatrou'")))
    End Sub

    <Fact>
    Public Sub RolesAreNotEnabledWithoutAnAdministrator()
        StartProgram("roles")
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarUserPermissions.Name)
        Dim ctlUsers As ctlListUsers = PubFrmUserPermissions.CtlUserPermissionsTabContainer.CtlListUsers
        ' The dialogs that come up when roles are switched on are answered Yes; the checkbox must
        ' still be cleared, and ROLES_ENABLED left at 0.
        AnsweringDialogs(Sub() ctlUsers.chRoles.Checked = True)
        Assert.False(ctlUsers.chRoles.Checked)
        Assert.Equal(0, CInt(PubObjDB.ExecuteScalar("SELECT ROLES_ENABLED FROM PRACTICE_INFO")))
    End Sub

    <Fact>
    Public Sub ARestoreBringsBackAPatientDeletedAfterTheBackup()
        StartProgram("backup")
        PubObjDB.ExecuteSQL("INSERT INTO ASTHENEIS (EPONIMO, ONOMA) VALUES ('Asfalis', 'Maria')")
        Dim sFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "melderio-backup-test")
        IO.Directory.CreateDirectory(sFolder)
        ' Deleting any old zip first means the existence check proves the new backup made it.
        IO.File.Delete(IO.Path.Combine(sFolder, "DBackup.zip"))
        MeldeRio.My.MySettings.Default.BackupRestorePath = sFolder
        PubFrmMain.Show()
        ' Closing the open children first lets the menu item open a new backup form.
        CloseChildren()
        PubFrmMain.menuClick(PubFrmMain.BarBackup.Name)
        AnsweringDialogs(Sub() PubFrmBackup.cmdCreateBackup.PerformClick())
        Assert.True(IO.File.Exists(IO.Path.Combine(sFolder, "DBackup.zip")))
        ' The patient is deleted after the backup, so only the restore can bring her back.
        PubObjDB.ExecuteSQL("DELETE FROM ASTHENEIS WHERE EPONIMO = 'Asfalis'")
        CloseChildren()
        PubFrmMain.menuClick(PubFrmMain.BarRestore.Name)
        PubFrmRestore.txtSelectedPath.Text = IO.Path.Combine(sFolder, "DBackup.zip")
        AnsweringDialogs(Sub() PubFrmRestore.btnRestore.PerformClick())
        Assert.Equal(1, CInt(PubObjDB.ExecuteScalar("SELECT COUNT(*) FROM ASTHENEIS WHERE EPONIMO = 'Asfalis'")))
    End Sub

    <Fact>
    Public Sub ThePracticesVATNumberIsReadBackByTheNextLoad()
        StartProgram("practice")
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarPlirofories_Iatriou.Name)
        PubFrmPractice.txtAFM.Text = "123456789"
        PubFrmPractice.btnSave.PerformClick()
        PubFrmPractice.Close()
        ' Once closed, PubFrmPractice becomes Nothing, and the next menu click creates a new form
        ' that reads the saved value.
        WaitFor(Function() PubFrmPractice Is Nothing, 5)
        PubFrmMain.menuClick(PubFrmMain.BarPlirofories_Iatriou.Name)
        Assert.Equal("123456789", PubFrmPractice.txtAFM.Text)
    End Sub

    <Fact>
    Public Sub SavedOptionsAreReadBackByTheNextLoad()
        StartProgram("options")
        PubFrmMain.Show()
        PubFrmMain.menuClick(PubFrmMain.BarEpiloges.Name)
        ' The checkbox is flipped from what it shows, so the test checks a change whatever the
        ' stored option was.
        Dim bPatients As Boolean = Not PubFrmEpiloges.chLoadPatients.Checked
        PubFrmEpiloges.chLoadPatients.Checked = bPatients
        PubFrmEpiloges.NumRecallDays.EditValue = 45
        AnsweringDialogs(Sub() PubFrmEpiloges.btnSave.PerformClick())
        PubFrmEpiloges.Close()
        WaitFor(Function() PubFrmEpiloges Is Nothing, 5)
        PubFrmMain.menuClick(PubFrmMain.BarEpiloges.Name)
        Assert.Equal(bPatients, PubFrmEpiloges.chLoadPatients.Checked)
        Assert.Equal(45, CInt(PubFrmEpiloges.NumRecallDays.EditValue))
    End Sub

    <Fact>
    Public Sub ABridgeGetsTheCurrentPatientsFields()
        StartProgram("bridges")
        Dim sOut As String = IO.Path.Combine(IO.Path.GetTempPath(), "melderio-bridge-test.txt")
        IO.File.Delete(sOut)
        Dim oBridge As New Bridges.cBridge With {.objDB = PubObjDB, .ButtonTitle = "Xray", .BridgeApplication = "/bin/sh",
            .BridgeParameters = "-c ""echo [EPONIMO] [ID] > " & sOut & """"}
        oBridge.Insert()
        Dim oAsthenis As New cAsthenis(PubObjDB) With {.Onoma = "Kostas", .Eponimo = "Gefyras"}
        ' Saving gives the patient the ID that the bridge output is compared with.
        oAsthenis.ApothikefsiStoixeiwn()
        PubEpilegmenosAsthenis = oAsthenis
        PubFrmMain.Show()
        LoadBridgeButtons()
        Dim oButton As DevExpress.XtraBars.BarItem = PubFrmMain.BarManager1.Items.Cast(Of DevExpress.XtraBars.BarItem).Single(Function(i) i.Name = "Bridge")
        ' The button is drawn on the main window's bar, where the user clicks it.
        Assert.True(WaitFor(Function() oButton.Links(0).ScreenBounds.Width > 0, 5))
        oButton.PerformClick()
        ' The process writes its file in its own time, so the test waits up to 10 seconds for the
        ' surname and ID.
        Assert.True(WaitFor(Function() IO.File.Exists(sOut) AndAlso IO.File.ReadAllText(sOut).Trim = "Gefyras " & oAsthenis.ID, 10))
    End Sub

End Class
