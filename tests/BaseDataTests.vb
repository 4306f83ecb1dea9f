' Base data jobs: menus by permission, base codes, customers, employees, permission groups.
Public Class BaseDataTests
    ' Leaves the program by its 종료 menu and logs in again through FrmLogin as the given user.
    Friend Shared Sub Relogin(user As String, pwd As String, Optional demo As Boolean = True)
        ' Both steps run in one UI-thread call, so the admin session is closed through its menu
        ' before OpenLogin shows a fresh FrmLogin. The demo flag is handed on so g_bDemoUse is set
        ' before OK is pressed.
        Run(Sub()
                Main.mnuExit.PerformClick()
                LoginOwnDb(OpenLogin(demo), user, pwd)
            End Sub)
    End Sub

    ' Adds a permission group named name with the given rights and a user of it, who logs in as name in capitals, password pw.
    Friend Shared Sub AddUser(name As String, ParamArray rights() As (item As String, write As Integer))
        ' The group code is the highest existing code plus one, padded to three digits: with
        ' groups up to 004 the new group gets 005. It is read once, so all three inserts below
        ' share it.
        Dim grp = Scalar("SELECT LPAD(MAX(code)+1,3,'0') FROM authgroup")
        ' The group row goes in first so the rights and user rows can carry its code.
        Exec("INSERT INTO authgroup (code,cdname) VALUES ('" & grp & "','" & name & "')")
        ' All rights go in one multi-row INSERT with one tuple per (item, write) pair, and write
        ' is written as a bare number. ("mnuBaseZone", 1) becomes ('005','mnuBaseZone',1).
        Exec("INSERT INTO auths (grpcode,itemcode,writeauth) VALUES " & String.Join(",", rights.Select(Function(r) "('" & grp & "','" & r.item & "'," & r.write & ")")))
        ' The user code is derived inside the INSERT…SELECT the same way as the group code: the
        ' highest code plus one, padded to six digits. The login ID is the name in capitals, so
        ' "tdMenu" logs in as TDMENU, which is what the callers pass to Relogin. The department is
        ' D000000000.
        Exec("INSERT INTO local_user (code,username,loginid,loginpwd,deptcode,authcode) SELECT LPAD(MAX(code)+1,6,'0'),'" & name & "','" & name.ToUpper() & "','pw','D000000000','" & grp & "' FROM local_user")
    End Sub

    ''' <summary>
    ''' Returns to an ADMIN session after a relogin, whether or not the other user's login reached
    ''' the main window.
    ''' </summary>
    Friend Shared Sub BackToAdmin()
        ' With the main window shown, the program is left through its exit menu. Otherwise only
        ' the database is closed, so that EnsureLogin finds it closed and logs in again.
        Run(Sub() If Main.Visible Then Main.mnuExit.PerformClick() Else gDB.DBClose(True))
        ' EnsureLogin also calls Reset, which drops handlers and messages left over from the other
        ' user's session.
        EnsureLogin()
    End Sub

    ''' <summary>
    ''' Reads one grid column as strings on the UI thread and skips the new-row placeholder. Empty
    ''' cells become empty strings through Convert.ToString. Callers zip two such arrays to compare
    ''' rows as "a|b" pairs.
    ''' </summary>
    Private Shared Function Col(g As DataGridView, name As String) As String()
        Return Run(Function() g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(name).Value)).ToArray())
    End Function

    ' Queues a save dialog that is filled, gets the name typed and is saved.
    Private Shared Sub SaveName(Of T As Form)(name As String, Optional fill As Action(Of T) = Nothing)
        ' This only queues the handler; the dialog is answered when a later click opens it, so
        ' each call must come just before the action that shows T. fill runs first and may itself
        ' queue and open further dialogs. Controls.Find(…, True) also searches nested containers,
        ' and (0) takes the first match.
        OnDialog(Of T)(Sub(d)
                           If fill IsNot Nothing Then fill(d)
                           CType(d.Controls.Find("txtName", True)(0), TextBox).Text = name
                           CType(d.Controls.Find("btnSave", True)(0), Button).PerformClick()
                       End Sub)
    End Sub

    <Fact>
    Public Sub MenusFollowTheUsersGroupRights()
        ' EnsureLogin also clears Messages, so the message checks below see only this test's
        ' boxes.
        EnsureLogin()
        ' The group gets read rights on customers, asset report and department, and write right
        ' only on zone.
        AddUser("tdMenu", ("mnuBaseCustomer", 0), ("mnuAssetRpt", 0), ("mnuBaseZone", 1), ("mnuBaseDept", 0))
        Try
            ' From here the program runs as the limited user until BackToAdmin in Finally.
            Relogin("TDMENU", "pw")
            Run(Sub()
                    Dim m = Main
                    Assert.Equal("TDMENU", g_LoginUser.UserID)
                    ' The expected states follow from the four rights: the base and report roots
                    ' are on because some child is granted, while items, users, asset card,
                    ' depreciation and tools are off.
                    Assert.Equal({True, True, False, False, False, True, True, False, False, False},
                                 {m.mnuBaseRoot.Enabled, m.mnuBaseCustomer.Enabled, m.mnuBaseItem.Enabled, m.mnuBaseUser.Enabled, m.mnuAssetRoot.Enabled,
                                  m.mnuAssetRptRoot.Enabled, m.mnuAssetRpt.Enabled, m.mnuAssetCard.Enabled, m.mnuDepreRoot.Enabled, m.mnuToolRoot.Enabled})
                    ' The toolbar buttons are checked against the same login; toolBaseItem is
                    ' expected on even though mnuBaseItem is off.
                    Assert.Equal({True, True, True, False, False}, {m.toolCust.Enabled, m.toolAssetRpt.Enabled, m.toolBaseItem.Enabled, m.toolUser.Enabled, m.toolAsset.Enabled})
                    ' Logging in must not open any screen by itself.
                    Assert.Empty(m.MdiChildren)
                End Sub)
            ' Read right only: the customer screen opens without its write buttons.
            Dim f = OpenScreen(Of frmCustomerMast)(Main.mnuBaseCustomer)
            ' Or, unlike OrElse, reads all three buttons, and any one of them enabled fails the
            ' check.
            Assert.False(Run(Function() f.btnDataAdd.Enabled Or f.btnDataEdit.Enabled Or f.btnDataDel.Enabled))
            ' Without the item right the base-code screen drops its item tab; the tree is shown in the zone tab.
            Dim b = OpenScreen(Of frmItemMast)(Main.mnuBaseZone)
            ' Five facts are packed into one string so that a single failed compare shows all of
            ' them. Add is expected on because zone carries the write right.
            Assert.Equal("tpgZone|tpgZone|True|Z000000000|True", Run(Function() b.tabMain.SelectedTab.Name & "|" & b.tvItems.Parent.Name & "|" & b.tvItems.Visible & "|" & b.tvItems.Nodes(0).Name & "|" & b.btnDataAdd.Enabled))
            ' Read right only on 부서: Enter in the tree does not reach the edit either (its root message would show).
            Assert.False(Run(Function()
                                 ' Switching to the department tab, where only read is granted,
                                 ' then selecting the root node. Raise calls the protected
                                 ' OnKeyPress, the same path a real Enter key takes.
                                 b.tabMain.SelectedTab = b.tpgDept
                                 b.tvItems.SelectedNode = b.tvItems.Nodes(0)
                                 Raise(b.tvItems, "OnKeyPress", New KeyPressEventArgs(ChrW(Keys.Enter)))
                                 Return b.btnDataEdit.Enabled
                             End Function))
            ' A message containing this text would mean the Enter press reached the edit code.
            Assert.DoesNotContain(Messages, Function(s) s.Contains("최상위"))
        Finally
            ' Finally restores the admin session even when an assertion fails, so later tests do
            ' not run with the limited rights.
            BackToAdmin()
        End Try
        ' Menus the limited user lacked are on again, which shows the menu state is rebuilt for
        ' each login.
        Assert.True(Run(Function() Main.mnuBaseUser.Enabled AndAlso Main.mnuDepreRoot.Enabled))
    End Sub

    <Fact>
    Public Sub BaseCodesAddRenameReorderDelete()
        EnsureLogin()
        ' All clicks below act on this one screen, and its tree is searched by node Name, which
        ' holds the code.
        Dim f = OpenScreen(Of frmItemMast)(Main.mnuBaseZone)
        ' Looks up a code by its unique td name in codetree.
        Dim code = Function(n As String) Scalar("SELECT code FROM codetree WHERE cdname='" & n & "'")
        ' Nodes.Find(…, True) searches the whole tree. The queued SaveName handler answers
        ' whatever dialog the button opens.
        Dim click = Sub(node As String, btn As Button)
                        Run(Sub()
                                f.tvItems.SelectedNode = f.tvItems.Nodes.Find(node, True)(0)
                                btn.PerformClick()
                            End Sub)
                    End Sub
        ' Both zones are added directly under the zone root.
        SaveName(Of frmItemSave)("tdZoneA") : click("Z000000000", f.btnDataAdd)
        SaveName(Of frmItemSave)("tdZoneB") : click("Z000000000", f.btnDataAdd)
        Dim a = code("tdZoneA"), b = code("tdZoneB")
        SaveName(Of frmItemSave)("tdZoneC") : click(a, f.btnDataAdd)
        Dim c = code("tdZoneC")
        ' A level-2 code keeps the parent's first four characters and numbers itself in the next
        ' three: if a is Z003000000, its first child is Z003001000.
        Assert.Equal(a.Substring(0, 4) & "001000", c)
        ' The row stores its parent, its level, and the ancestors' names by level: pname1 is the
        ' level-1 name and pname2 its own.
        Assert.Equal(a & "|2|tdZoneA|tdZoneC", Scalar("SELECT CONCAT(pcode,'|',lv,'|',pname1,'|',pname2) FROM codetree WHERE code='" & c & "'"))

        ' Renaming a code renames it in the paths of the codes below it.
        SaveName(Of frmItemSave)("tdZoneA2") : click(a, f.btnDataEdit)
        ' The self-join reads the parent's name and the child's stored path in one query, showing
        ' that the rename reached both.
        Assert.Equal("tdZoneA2|tdZoneA2", Scalar("SELECT CONCAT(a.cdname,'|',c.pname1) FROM codetree a, codetree c WHERE a.code='" & a & "' AND c.code='" & c & "'"))

        ' The sort dialog moves the selected code to the top and saves. It is queued before btnOrd
        ' is pressed with b selected.
        OnDialog(Of frmItemSort)(Sub(d)
                                     d.btnTop.PerformClick()
                                     d.btnSave.PerformClick()
                                 End Sub)
        click(b, f.btnOrd)
        ' sortn 1 is first place, and the reloaded tree shows b as the root's first child.
        Assert.Equal("1", Scalar("SELECT sortn FROM codetree WHERE code='" & b & "'"))
        Assert.Equal(b, Run(Function() f.tvItems.Nodes(0).Nodes(0).Name))

        ' A code whose subtree is used by an asset is kept; once unused, the subtree goes.
        Exec("INSERT INTO assets (assetname,itemcode,zonecode,deptcode) VALUES ('tdZoneAsset','I000000000','" & c & "','D000000000')")
        click(a, f.btnDataDel)
        ' The refusal names fixed assets; the code must still exist for the second delete below to
        ' find it.
        Assert.Contains(Messages, Function(m) m.Contains("고정자산"))
        Exec("DELETE FROM assets WHERE assetname='tdZoneAsset'")
        click(a, f.btnDataDel)
        ' With the code scheme above, the first four characters of a match a and every code
        ' beneath it, so a count of 0 means the whole subtree went.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM codetree WHERE code LIKE '" & a.Substring(0, 4) & "%'"))
        ' The node is gone from the tree as well, so the screen reloads after the delete.
        Assert.Empty(Run(Function() f.tvItems.Nodes.Find(a, True)))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub CustomersSearchAddEditDelete()
        EnsureLogin()
        ' Every step below acts on this screen's grid and buttons.
        Dim f = OpenScreen(Of frmCustomerMast)(Main.mnuBaseCustomer)
        ' The zip code and address come from the zip-code dialog.
        SaveName(Of frmCustomerSave)("tdCust", Sub(d)
                                                   d.txtCeo.Text = "Kim"
                                                   ' OnDialog(Of Form) would take any modal form, and
                                                   ' the first queued match wins. It is therefore
                                                   ' queued inside the fill, after the customer dialog
                                                   ' has already been taken.
                                                   OnDialog(Of Form)(Sub(z)
                                                                         ' The zip dialog's text boxes are used in control
                                                                         ' order: the first gets the zip code, the second the
                                                                         ' address, and AcceptButton closes it.
                                                                         Dim t = z.Controls.OfType(Of TextBox).ToArray()
                                                                         t(0).Text = "06236"
                                                                         t(1).Text = "Seoul Gangnam 1"
                                                                         z.AcceptButton.PerformClick()
                                                                     End Sub)
                                                   d.btnZipcode.PerformClick()
                                               End Sub)
        ' Add opens frmCustomerSave, which the handler queued above answers.
        Run(Sub() f.btnDataAdd.PerformClick())
        Assert.Equal("Kim|06236|Seoul Gangnam 1", Scalar("SELECT CONCAT(ceoname,'|',zipcode,'|',addr) FROM customer WHERE compname='tdCust'"))

        ' The edit handler is queued before the Run that opens the edit dialog.
        OnDialog(Of frmCustomerSave)(Sub(d)
                                         d.txtTel.Text = "02-555-0101"
                                         d.btnSave.PerformClick()
                                     End Sub)
        Run(Sub()
                f.txtFind.Text = "tdCu"
                f.btnQuery.PerformClick()
                ' Column 1 of row 0 makes the first found row current, and the edit acts on it.
                f.dgList.CurrentCell = f.dgList(1, 0)
                f.btnDataEdit.PerformClick()
            End Sub)
        Assert.Equal("02-555-0101", Scalar("SELECT telno1 FROM customer WHERE compname='tdCust'"))
        ' One pair means the grid was refreshed with the new phone number and holds only this
        ' customer.
        Assert.Equal({"tdCust|02-555-0101"}, Col(f.dgList, "compname").Zip(Col(f.dgList, "telno1"), Function(x, y) x & "|" & y).ToArray())

        ' The default Answer (Yes) confirms any Yes/No box the delete shows.
        Run(Sub() f.btnDataDel.PerformClick())
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM customer WHERE compname='tdCust'"))
        ' The deleted row also leaves the grid.
        Assert.Empty(Col(f.dgList, "compname"))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub EmployeesSearchAddEditDeleteAndLogin()
        EnsureLogin()
        ' All later dialogs here open from this screen's buttons.
        Dim f = OpenScreen(Of frmUserMast)(Main.mnuBaseUser)
        ' The department is added and picked in frmItemSel, opened by the dialog's department box.
        SaveName(Of frmUserSave)("tdEmp", Sub(d)
                                              d.txtLoginID.Text = "TDEMP"
                                              d.txtPwd.Text = "pw1"
                                              ' FindString returns the first item beginning with
                                              ' this text, here the group with code 000.
                                              d.cmbAuth.SelectedIndex = d.cmbAuth.FindString("000 ")
                                              OnDialog(Of frmItemSel)(Sub(s)
                                                                          ' Queued inside the selector's handler, so it
                                                                          ' answers the frmItemSave dialog that the selector's
                                                                          ' add button opens next.
                                                                          SaveName(Of frmItemSave)("tdEmpDept")
                                                                          s.tvItems.SelectedNode = s.tvItems.Nodes(0)
                                                                          s.btnDataAdd.PerformClick()
                                                                          ' The new department appears as a child of the root
                                                                          ' and is found by its text, then chosen with
                                                                          ' btnSelect.
                                                                          s.tvItems.SelectedNode = s.tvItems.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "tdEmpDept")
                                                                          s.btnSelect.PerformClick()
                                                                      End Sub)
                                              d.fbDept.btnFind.PerformClick()
                                          End Sub)
        Run(Sub() f.btnDataAdd.PerformClick())
        ' Joining codetree turns the stored department code back into its name, so the check
        ' proves the selector's pick was saved.
        Dim row = "SELECT CONCAT(c.cdname,'|',u.authcode,'|',u.loginpwd,'|',u.telno1) FROM local_user u JOIN codetree c ON c.code=u.deptcode WHERE u.loginid='TDEMP'"
        ' The trailing | is the empty phone field before the edit.
        Assert.Equal("tdEmpDept|000|pw1|", Scalar(row))

        OnDialog(Of frmUserSave)(Sub(d)
                                     d.txtTel.Text = "02-777"
                                     d.btnSave.PerformClick()
                                 End Sub)
        Run(Sub()
                f.txtFind.Text = "tdEm"
                f.btnQuery.PerformClick()
                ' The first found row becomes current, so the edit dialog opens on tdEmp.
                f.dgList.CurrentCell = f.dgList(1, 0)
                f.btnDataEdit.PerformClick()
            End Sub)
        Assert.Equal("tdEmpDept|000|pw1|02-777", Scalar(row))
        ' Login ID and phone are read back from the refreshed grid.
        Assert.Equal({"TDEMP|02-777"}, Col(f.dgList, "loginid").Zip(Col(f.dgList, "telno1"), Function(x, y) x & "|" & y).ToArray())

        Run(Sub()
                ' Search key index 2 is used, with which the text ADMIN finds the admin's row.
                f.cmbFindKey.SelectedIndex = 2
                f.txtFind.Text = "ADMIN"
                f.btnQuery.PerformClick()
                f.dgList.CurrentCell = f.dgList(1, 0)
                f.btnDataDel.PerformClick()
            End Sub)
        ' The only message is the refusal; no confirmation is asked first.
        Assert.Equal({"관리자는 삭제할 수 없습니다."}, Messages.ToArray())
        Assert.Equal("1", Scalar("SELECT COUNT(*) FROM local_user WHERE loginid='ADMIN'"))

        Try
            ' The new employee logs in with the password set through the dialog.
            Relogin("TDEMP", "pw1")
            ' If the login failed the main window stays hidden, and "" makes the assertion fail
            ' plainly instead of reading g_LoginUser.
            Assert.Equal("TDEMP", Run(Function() If(Main.Visible, g_LoginUser.UserID, "")))
        Finally
            BackToAdmin()
        End Try

        ' The screen is opened again from the new admin session instead of reusing f from before
        ' the relogin.
        f = OpenScreen(Of frmUserMast)(Main.mnuBaseUser)
        Run(Sub()
                f.txtFind.Text = "tdEmp"
                f.btnQuery.PerformClick()
                f.dgList.CurrentCell = f.dgList(1, 0)
                f.btnDataDel.PerformClick()
            End Sub)
        ' The row was deleted from the database as well as from the grid below.
        Assert.Equal("0", Scalar("SELECT COUNT(*) FROM local_user WHERE loginid='TDEMP'"))
        Assert.Empty(Col(f.dgList, "loginid"))
        Run(Sub() f.Close())
    End Sub

    <Fact>
    Public Sub PermissionGroupsAndRights()
        EnsureLogin()
        ' The group is added, renamed and deleted on this one screen.
        Dim f = OpenScreen(Of frmAuthMast)(Main.mnuBaseAuth)
        SaveName(Of frmAuthSave)("tdGrp")
        ' Add opens frmAuthSave, which SaveName answers with the name tdGrp.
        Run(Sub() f.btnDataAdd.PerformClick())
        Dim g = Scalar("SELECT code FROM authgroup WHERE cdname='tdGrp'")
        ' The new group is expected as the last master row.
        Assert.Equal(g, Col(f.dgMast, "m_code").Last())
        ' Gives "rows|write rows" for the group's rights; each is checked against the counts
        ' below.
        Dim rights = Function() Scalar("SELECT CONCAT(COUNT(*),'|',SUM(writeauth)) FROM auths WHERE grpcode='" & g & "'")
        ' The expected totals: each writable menu item and each etc item gets a row. With 20
        ' writable and 5 other items, all boxes give "25|20".
        Dim writable = CInt(Scalar("SELECT COUNT(*) FROM authitem WHERE code LIKE 'mnu%' AND itemwrite=1"))
        Dim other = CInt(Scalar("SELECT COUNT(*) FROM authitem WHERE code LIKE 'etc%'"))

        ' The ALL boxes grant every writable screen and every other right; the next save updates the rows.
        Run(Sub()
                ' Making a cell of the new group's row current loads its rights into the detail
                ' grids before the boxes are ticked.
                f.dgMast.CurrentCell = f.dgMast.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("m_code").Value) = g).Cells("m_cdname")
                f.chkAllWrite.Checked = True
                f.chkAllAllow.Checked = True
                f.btnSave.PerformClick()
            End Sub)
        Assert.Equal((writable + other) & "|" & writable, rights())
        Run(Sub()
                ' Clearing all-write keeps every row but sets write to 0, so the example gives
                ' "25|0".
                f.chkAllWrite.Checked = False
                f.btnSave.PerformClick()
            End Sub)
        Assert.Equal((writable + other) & "|0", rights())

        ' Ticks and clears by hand store the column's TrueValue and FalseValue (1 and 0). Clearing read clears
        ' write, and ticking write ticks read.
        Dim click = Sub(col As String)
                        ' Each click finds the mnuBaseZone row, raises the protected click handler
                        ' a checkbox click would, then moves the current cell off the checkbox so
                        ' the change is committed before saving.
                        Run(Sub()
                                Dim row = f.dgDetail1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("d_code").Value) = "mnuBaseZone")
                                f.dgDetail1.CurrentCell = row.Cells(col)
                                Raise(f.dgDetail1, "OnCellContentClick", New DataGridViewCellEventArgs(row.Cells(col).ColumnIndex, row.Index))
                                f.dgDetail1.CurrentCell = row.Cells("d_cdname")
                                f.btnSave.PerformClick()
                            End Sub)
                    End Sub
        ' Write on one item brings the sum to 1.
        click("d_writeauth")
        Assert.Equal((writable + other) & "|1", rights())
        Assert.Equal("1", Scalar("SELECT writeauth FROM auths WHERE grpcode='" & g & "' AND itemcode='mnuBaseZone'"))
        ' Clearing read deletes the item's row, and its write with it: the example becomes "24|0".
        click("d_readauth")
        Assert.Equal((writable + other - 1) & "|0", rights())
        ' Ticking write brings the row back with read.
        click("d_writeauth")
        Assert.Equal((writable + other) & "|1", rights())
        ' A second write click clears only write; the row stays.
        click("d_writeauth")
        Assert.Equal((writable + other) & "|0", rights())

        SaveName(Of frmAuthSave)("tdGrp2")
        ' The edit acts on the group still current in the master grid.
        Run(Sub() f.btnDataEdit.PerformClick())
        Assert.Equal("tdGrp2", Scalar("SELECT cdname FROM authgroup WHERE code='" & g & "'"))
        Assert.Equal("tdGrp2", Col(f.dgMast, "m_cdname").Last())

        ' Deleting the group takes its rights with it.
        Run(Sub() f.btnDataDel.PerformClick())
        ' The group row and all its rights rows are counted in one query; "0|0" means both are
        ' gone.
        Assert.Equal("0|0", Scalar("SELECT CONCAT((SELECT COUNT(*) FROM authgroup WHERE code='" & g & "'),(SELECT '|'),(SELECT COUNT(*) FROM auths WHERE grpcode='" & g & "'))"))
        Run(Sub() f.Close())
    End Sub
End Class
