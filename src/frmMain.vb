' Runs the main MDI window of an asset management client: it builds the title and status bar,
' enables menus and toolbar buttons from the logged-in user's group rights, and opens child forms
' from menu clicks. Child forms go through MdiChildShow, which keeps one instance per form name,
' and each child gets a tab in tabForms on its first activation. The form and its tab point at
' each other through their Tag properties. Activating a form selects its tab, selecting a tab
' selects its form, and closing the form disposes the tab. Closing the main window asks for
' confirmation unless m_bForceExit is set, closes every child, then closes the database.
Imports mjLib.modCommon
Imports mjLib.modCommon_Win

Public Class frmMain

    ''' <summary>
    ''' Offset of the 16-pixel close icon inside each tab: X is counted back from the tab's right
    ''' edge and Y down from the top. tabForms_DrawItem and tabForms_MouseClick both use it, so the
    ''' drawn icon and its hit box line up.
    ''' </summary>
    Dim _imageLocation As New Point(20, 9)

    ''' <summary>
    ''' A null Tag marks a child that has never been activated, since MdiChildShow does not set it;
    ''' later activations only reselect the stored tab.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        If Me.ActiveMdiChild IsNot Nothing Then
            If Me.ActiveMdiChild.Tag Is Nothing Then
                ' The padding spaces widen the tab so the close icon, drawn 20 pixels in from the
                ' right edge, does not sit over the caption.
                Dim newTab As New TabPage("  " & Me.ActiveMdiChild.Text & "     ")
                newTab.Tag = Me.ActiveMdiChild
                ' The form's Tag is set before the tab is selected: selecting it activates the form
                ' again, and that activation must find the tab.
                Me.ActiveMdiChild.Tag = newTab
                newTab.Parent = tabForms
                tabForms.SelectedTab = newTab
                ' Hooked once per form, because the Tag check keeps this branch from running on
                ' later activations.
                AddHandler Me.ActiveMdiChild.FormClosed, AddressOf ActiveMdiChild_FormClosed
            Else
                ' TryCast yields Nothing if the Tag holds anything other than a tab page.
                tabForms.SelectedTab = TryCast(Me.ActiveMdiChild.Tag, TabPage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disposing the tab page removes it from tabForms, so the tab strip lists only forms that are
    ''' still open.
    ''' </summary>
    Private Sub ActiveMdiChild_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        TryCast(TryCast(sender, Form).Tag, TabPage).Dispose()
    End Sub

    ''' <summary>
    ''' Completes the two-way link: a tab picked by the user selects its form, while the activation
    ''' handler selects the tab for a form picked some other way. Tabs without a Tag are skipped.
    ''' </summary>
    Private Sub tabForms_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabForms.SelectedIndexChanged
        If tabForms.SelectedTab Is Nothing = False AndAlso tabForms.SelectedTab.Tag Is Nothing = False Then
            TryCast(tabForms.SelectedTab.Tag, Form).Select()
        End If
    End Sub

    ''' <summary>
    ''' Opens the asset master at startup only for users with rights to it. This runs after Load, by
    ''' which time menuAuthSetting has run.
    ''' </summary>
    Private Sub frmMain_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If GetAuthUser("mnuAssetManage", False) Then
            MdiChildShow(New frmAssetsMast())
        End If

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControls()
    End Sub

    Private Sub InitControls()
        ' Fills the title and status bar from the login and connection globals, then applies menu
        ' rights and the registration state.
        Me.Text = "자산관리Pro C/S" & " Ver." & GetThisVersion()

        Me.StatusDate.Text = Now.ToString("yyyy-MM-dd")
        Me.StatusUserName.Text = g_LoginUser.UserID & " (" & g_LoginUser.UserName & ")"
        Me.StatusDBPath.Text = ""
        ' The fixed label replaces the server address only when the saved DB_TABINDEX setting is
        ' "0" and the database id is "mj"; every other case shows the address and id joined by a
        ' dash.
        If GetLocalSetting("DB_TABINDEX", "0") = "0" AndAlso g_sDBID = "mj" Then
            Me.StatusDBPath.Text = "elvevan-" & g_sDBID
        Else
            Me.StatusDBPath.Text = g_sDBIP & "-" & g_sDBID
        End If

        mnuToolBackup.Text = "보관용 데이터 백업"

        menuAuthSetting()
        menuRegistedSetting()

        ' The background is loaded only when the file exists, so a missing image keeps the default
        ' background instead of raising an error.
        If System.IO.File.Exists(g_sAppPath & "\image\mainbg.jpg") Then
            Me.BackgroundImage = Bitmap.FromFile(g_sAppPath & "\image\mainbg.jpg")
        End If

    End Sub

    ''' <summary>
    ''' In demo mode every item under the PDA menu is hidden, and mnuPdaRoot_Click shows a notice
    ''' instead. Otherwise registration is shown as done and the demo label shows the company name
    ''' option.
    ''' </summary>
    Private Sub menuRegistedSetting()
        If g_bDemoUse Then
            Dim menuObj As ToolStripItem
            For Each menuObj In mnuPdaRoot.DropDownItems
                menuObj.Visible = False
            Next
        Else
            mnuRegistApp.Enabled = False
            mnuUnRegistApp.Enabled = True

            pnlDemo.BackColor = Color.White

            lblDemoVer.Text = GetOptionValue("our_comp_name", "")
            ' A blank or space-only company name falls back to the fixed label.
            If Trim(lblDemoVer.Text) = "" Then
                lblDemoVer.Text = "정품"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Group code "000" returns before any change, so every menu and toolbar button stays enabled
    ''' for that group.
    ''' </summary>
    Private Sub menuAuthSetting()

        If g_LoginUser.UserAuthCode = "000" Then
            Exit Sub
        Else
            ' Loads the group's item codes and write flags into UserAuthData before any of the
            ' checks below run.
            LoadUserAuths()
        End If


        Dim menuItems As ToolStripMenuItem
        Dim objName As String
        Dim isHide As Boolean

        For Each menuItems In MenuStrip1.Items
            objName = menuItems.Name
            Select Case objName
                ' These top-level menus are never restricted.
                Case "mnuExit", "mnuRemoteSupport", "mnuWindowRoot", "mnuRegistRoot"
                    'pass
                Case Else

                    ' A top-level menu with no children is judged by its own name.
                    If menuItems.DropDownItems.Count = 0 Then
                        If Not GetAuthUser(menuItems.Name, False) Then
                            menuItems.Enabled = False
                        End If
                    Else
                        'check subitem

                        isHide = True

                        ' A parent menu stays enabled if at least one child passes its check. For
                        ' example, children [A denied, separator, B allowed] disable A and leave
                        ' the parent enabled, while [A denied] alone disables the parent too.
                        Dim subItemObj As ToolStripItem
                        For Each subItemObj In menuItems.DropDownItems
                            Select Case subItemObj.Name
                                ' The item named frmDataClear is disabled for every group except
                                ' "000", whatever its rights.
                                Case "frmDataClear"
                                    subItemObj.Enabled = False
                                ' These two items are neither checked nor counted, so they alone
                                ' cannot keep a parent enabled.
                                Case "mnuNewVerUpdate", "mnuToolOpenDBFolder"

                                Case Else
                                    ' Separators and other non-menu items are skipped and do not
                                    ' count toward keeping the parent enabled.
                                    If TypeOf subItemObj Is ToolStripMenuItem Then
                                        If GetAuthUser(subItemObj.Name, False) Then
                                            isHide = False
                                        Else
                                            subItemObj.Enabled = False
                                        End If
                                    End If
                            End Select
                        Next

                        If isHide Then
                            menuItems.Enabled = False
                        End If
                    End If
            End Select
        Next

        ' This toolbar button opens frmItemMast, which serves all three menu entries, so it is
        ' disabled only when all three are denied.
        If GetAuthUser("mnuBaseItem", False) = False AndAlso GetAuthUser("mnuBaseZone", False) = False AndAlso GetAuthUser("mnuBaseDept", False) = False Then
            toolBaseItem.Enabled = False
        End If

        If GetAuthUser("mnuBaseCustomer", False) = False Then
            toolCust.Enabled = False
        End If

        If GetAuthUser("mnuBaseUser", False) = False Then
            toolUser.Enabled = False
        End If

        If GetAuthUser("mnuAssetManage", False) = False Then
            toolAsset.Enabled = False
        End If

        If GetAuthUser("mnuAssetRpt", False) = False Then
            toolAssetRpt.Enabled = False
        End If
        If GetAuthUser("mnuAssetHistoryRpt", False) = False Then
            toolAssetHistoryRpt.Enabled = False
        End If
        If GetAuthUser("mnuAssetRepairRpt", False) = False Then
            toolAssetRepairRpt.Enabled = False
        End If
        If GetAuthUser("mnuAssetLendRpt", False) = False Then
            toolAssetLendRpt.Enabled = False
        End If
        If GetAuthUser("mnuAssetMemoRpt", False) = False Then
            toolAssetMemoRpt.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Set just before Me.Close() after a successful unregistration or an accepted update, so
    ''' closing skips the confirmation prompt.
    ''' </summary>
    Dim m_bForceExit As Boolean = False
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not m_bForceExit Then
            If MyYesNo("프로그램을 종료하시겠습니까?", "종료", True) = Windows.Forms.DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' Children are closed before the database. A False result from CloseAllForms cancels the
        ' shutdown and leaves the database open.
        If CloseAllForms("") = False Then
            e.Cancel = True
            Exit Sub
        End If

        gDB.DBClose(True)
    End Sub

    ''' <summary>
    ''' Reads the rights rows for the user's group into the shared login object.
    ''' </summary>
    Private Sub LoadUserAuths()
        Dim SQL As String

        SQL = "SELECT itemcode,writeauth FROM auths"
        ' Single quotes in the code are doubled so the value stays inside the SQL literal: a'b
        ' becomes a''b.
        SQL = SQL & " WHERE grpcode='" & Replace(g_LoginUser.UserAuthCode, "'", "''") & "'"
        g_LoginUser.UserAuthData = gDB.GetDataTable(SQL)
    End Sub

    ''' <summary>
    ''' Returns the form the user ends up looking at: either the open child with the same Name, or
    ''' frm itself once shown. With MultyInstance True the search is skipped and a new window always
    ''' opens.
    ''' </summary>
    Private Function MdiChildShow(ByVal frm As Form, Optional ByVal MultyInstance As Boolean = False) As Form
        Dim strFormName As String
        Dim mdiChildform As Form

        If MultyInstance = False Then
            strFormName = frm.Name

            For Each mdiChildform In Me.MdiChildren
                If mdiChildform.Name = strFormName Then
                    ' The unused new instance is disposed, so callers must work with the returned
                    ' form, not the one they passed in.
                    frm.Dispose()
                    ' A minimized match is only restored, not activated.
                    If mdiChildform.WindowState = FormWindowState.Minimized Then
                        mdiChildform.WindowState = FormWindowState.Normal
                    Else
                        mdiChildform.Activate()
                    End If
                    Return mdiChildform
                End If
            Next
        End If

        frm.MdiParent = Me
        frm.Show()
        ' Only the first child opened is maximized here.
        If Me.MdiChildren.Length = 1 Then
            frm.WindowState = FormWindowState.Maximized
        End If
        Return frm
    End Function

    '--- menu event ---
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, toolExit.Click
        Me.Close()
    End Sub

    Private Sub mnuBaseItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuBaseItem.Click, mnuBaseZone.Click, mnuBaseDept.Click, toolBaseItem.Click
        Dim frmOB As frmItemMast
        ' frmOB is the already-open form when one exists, so the tab choice below also switches a
        ' window opened earlier.
        frmOB = MdiChildShow(New frmItemMast)

        ' The toolbar button matches no case here, so the form keeps its current tab. Tabs are
        ' chosen by themselves, since the form drops the tabs the user may not see.
        Select Case sender.Name
            Case mnuBaseItem.Name
                frmOB.tabMain.SelectedTab = frmOB.tpgItem
            Case mnuBaseZone.Name
                frmOB.tabMain.SelectedTab = frmOB.tpgZone
            Case mnuBaseDept.Name
                frmOB.tabMain.SelectedTab = frmOB.tpgDept
        End Select
    End Sub

    Private Sub mnuBaseCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseCustomer.Click, toolCust.Click
        MdiChildShow(New frmCustomerMast())
    End Sub

    Private Sub mnuBaseUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseUser.Click, toolUser.Click
        MdiChildShow(New frmUserMast())
    End Sub

    Private Sub mnuAssetManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssetManage.Click, toolAsset.Click
        MdiChildShow(New frmAssetsMast())
    End Sub

    Private Sub mnuAssetRpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssetRpt.Click, mnuAssetHistoryRpt.Click, mnuAssetRepairRpt.Click, mnuAssetLendRpt.Click, mnuAssetMemoRpt.Click, _
        toolAssetRpt.Click, toolAssetHistoryRpt.Click, toolAssetRepairRpt.Click, toolAssetLendRpt.Click, toolAssetMemoRpt.Click

        Dim frmObj As frmAssetRpt
        ' As with the item master, an open report window is reused and only its tab changes.
        frmObj = MdiChildShow(New frmAssetRpt)

        ' Each menu item and its toolbar button select the same tab, chosen by itself, since the
        ' form drops the tabs the user may not see.
        Select Case sender.Name
            Case mnuAssetRpt.Name, toolAssetRpt.Name
                frmObj.tabMain.SelectedTab = frmObj.TabPage1
            Case mnuAssetHistoryRpt.Name, toolAssetHistoryRpt.Name
                frmObj.tabMain.SelectedTab = frmObj.TabPage2
            Case mnuAssetRepairRpt.Name, toolAssetRepairRpt.Name
                frmObj.tabMain.SelectedTab = frmObj.TabPage3
            Case mnuAssetLendRpt.Name, toolAssetLendRpt.Name
                frmObj.tabMain.SelectedTab = frmObj.TabPage4
            Case mnuAssetMemoRpt.Name, toolAssetMemoRpt.Name
                frmObj.tabMain.SelectedTab = frmObj.TabPage5
        End Select
    End Sub

    Private Sub mnuStocktaking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStocktaking.Click
        MdiChildShow(New frmStocktakingMast())
    End Sub

    Private Sub mnuAssetCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssetCard.Click
        MdiChildShow(New frmAssetCard())
    End Sub

    Private Sub mnuAssetSum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssetSum.Click
        MdiChildShow(New frmAssetSum())
    End Sub

    Private Sub mnuRemoteSupport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemoteSupport.Click
        mjLib.modCommon.GoRemoteAS()
    End Sub

    Private Sub mnuBaseAuth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBaseAuth.Click
        MdiChildShow(New frmAuthMast())
    End Sub

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsDB.Click
        ' A form shown with ShowDialog is not disposed when it closes, so each dialog here is
        ' disposed after ShowDialog returns. The other dialog handlers follow the same pattern.
        Dim cntrlObj As New frmOptionsDB()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuOptionsPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionsPC.Click
        Dim cntrlObj As New frmOptionsPC()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuToolBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolBackup.Click
        Dim cntrlObj As New frmDataBackup_mysql()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuToolClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolClear.Click
        Dim cntrlObj As New frmDataClear()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuToolimport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolimport.Click
        Dim cntrlObj As New frmDataImport()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuPdaExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPdaExport.Click
        Dim cntrlObj As New frmPdaExport()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuPdaImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPdaImport.Click
        Dim cntrlObj As New frmPdaImport()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuWindowCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowCloseAll.Click
        CloseAllForms("")
    End Sub

    ''' <summary>
    ''' Only an OK result switches the menus to the registered state.
    ''' </summary>
    Private Sub mnuRegistApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegistApp.Click
        Dim cntrlObj As New frmRegistration()
        If cntrlObj.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            mnuRegistApp.Enabled = False
            mnuUnRegistApp.Enabled = True
        End If
        cntrlObj.Dispose()
    End Sub

    ''' <summary>
    ''' Offline registrations stop here with a notice. Offline permanent registrations clear the
    ''' stored number once all windows close, and online ones go through the unregistration dialog.
    ''' </summary>
    Private Sub mnuUnRegistApp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnRegistApp.Click
        If g_bOfflineReg Then
            MyMsg("정품등록 취소 처리는 온라인 인증만 해당되며, 오프라인 인증은 관련이 없습니다.", "")
            Exit Sub
        End If

        If g_bOfflinePerReg Then
            ' Any answer except No proceeds, and nothing further happens if CloseAllForms returns
            ' False.
            If MyYesNo("오프라인 영구인증 취소를 하기전에 현재 열려진 모든 창을 닫고 진행됩니다." & vbCrLf & vbCrLf & _
                       "지금 모든 창을 닫으시겠습니까?", "", False) <> Windows.Forms.DialogResult.No Then
                If CloseAllForms("") = True Then
                    Me.Refresh()

                    ' Clearing this option removes the offline permanent number while the program
                    ' keeps running.
                    SetOptionValue("오프라인영구인증번호", "")
                    Exit Sub
                End If
            End If
        Else
            If MyYesNo("정품등록 취소를 하기전에 현재 열려진 모든 창을 닫아야 합니다." & vbCrLf & vbCrLf & _
                       "지금 모든 창을 닫으시겠습니까?", "", False) <> Windows.Forms.DialogResult.No Then
                If CloseAllForms("") = True Then
                    Me.Refresh()

                    Dim cntrlObj As New frmUnRegistration
                    If cntrlObj.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        ' An OK result ends the program without the exit prompt.
                        m_bForceExit = True
                        Me.Close()
                    End If
                    cntrlObj.Dispose()

                End If
            End If
        End If
    End Sub

    Private Sub mnuPdaRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPdaRegist.Click
        Dim cntrlObj As New frmPdaRegist()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    ''' <summary>
    ''' Items under this menu are hidden in demo mode, so clicking the root only shows the notice.
    ''' </summary>
    Private Sub mnuPdaRoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPdaRoot.Click
        If g_bDemoUse Then
            MyMsg("PDA는 정품등록 후 사용가능합니다." & vbCrLf & vbCrLf & "사용문의: (02)555-0100", "")
            Exit Sub
        End If
    End Sub

    Private Sub mnuNewVerUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewVerUpdate.Click
        ' All windows must close first. A Yes result from the update dialog then exits the program
        ' without the usual prompt.
        If MyYesNo("최신버전 업데이트를 하기전에 현재 열려진 모든 창을 닫아야 합니다." & vbCrLf & vbCrLf & _
                   "지금 모든 창을 닫으시겠습니까?", "", False) <> Windows.Forms.DialogResult.No Then
            If CloseAllForms("") = True Then
                Me.Refresh()

                Dim setupFileName As String

                setupFileName = "amscs_setup"

                Dim cntrlObj As New mjForms.frmNewVerUpdate(setupFileName)
                If cntrlObj.ShowDialog(Me) = Windows.Forms.DialogResult.Yes Then
                    m_bForceExit = True
                    Me.Close()
                End If
                cntrlObj.Dispose()

            End If
        End If
    End Sub

    Private Sub mnuPdaInstall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPdaInstall.Click
        Dim cntrlObj As New frmPdaInstall()
        cntrlObj.ShowDialog(Me)
        cntrlObj.Dispose()
    End Sub

    Private Sub mnuToolOpenDBFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolOpenDBFolder.Click
        ' Quoted: Mono parses the arguments as a shell does, where a bare backslash escapes the next character.
        System.Diagnostics.Process.Start("explorer.exe", Chr(34) & g_sAppPath & "\DBS" & Chr(34))
    End Sub

    Private Sub mnuWindowCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowCascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub mnuWindowVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowVertical.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub mnuWindowHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowHorizontal.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuWindowArrangeIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowArrangeIcon.Click
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub


    Private Sub mnuAssetGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAssetGraph.Click
        MdiChildShow(New frmAssetGraph)
    End Sub


    Private Sub mnuDepreCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDepreCode.Click
        MdiChildShow(New frmDepreCodeMast)
    End Sub

    Private Sub mnuDepreManage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDepreManage.Click
        MdiChildShow(New frmDepreMast)
    End Sub

    Private Sub mnuDepreRpt10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDepreRpt10.Click
        MdiChildShow(New frmDepreRpt10)
    End Sub

    Private Sub mnuDepreRpt20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDepreRpt20.Click
        MdiChildShow(New frmDepreRpt20)
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        tabForms.DrawMode = TabDrawMode.OwnerDrawFixed
        ' Owner drawing makes the tab control raise DrawItem for each tab, which paints the
        ' caption and close icon. The handler is attached here because it has no Handles clause.
        AddHandler tabForms.DrawItem, AddressOf tabForms_DrawItem

    End Sub

    ''' <summary>
    ''' Paints one tab: the caption left-aligned and vertically centred in the tab rectangle, then
    ''' the close icon. Any error while painting is shown in a message box instead of being thrown.
    ''' </summary>
    Private Sub tabForms_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Try

            Dim TabRect As Rectangle = tabForms.GetTabRect(e.Index)
            Dim closeImage As Image = ImageList1.Images("close_over.png")
            Dim textBrush As Brush = New SolidBrush(Color.Black)
            Dim textFont As Font = Me.Font
            Dim tabPageText As String = tabForms.TabPages(e.Index).Text
            Dim sf As New StringFormat
            sf.Alignment = StringAlignment.Near
            sf.LineAlignment = StringAlignment.Center

            e.Graphics.DrawString(tabPageText, textFont, textBrush, TabRect, sf)

            ' The icon's X is the tab's left edge plus its width minus 20, and its Y is fixed at
            ' 9: a tab at X 100 with width 120 gets the icon at (200, 9).
            e.Graphics.DrawImage(closeImage, New Point(TabRect.X + (TabRect.Width - _imageLocation.X), _imageLocation.Y))

            ' The brush, format and image are created on every paint, so each call releases them
            ' here.
            textBrush.Dispose()
            sf.Dispose()
            closeImage.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Closes the selected tab's form when the click lands on its close icon and the user confirms.
    ''' </summary>
    Private Sub tabForms_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tabForms.MouseClick
        Dim tab As TabControl = sender
        Dim clickedPoint As Point = e.Location
        Dim imageLeftLocation As Integer
        ' The hit box is built from the selected tab's rectangle.
        Dim rect As Rectangle = tabForms.GetTabRect(tab.SelectedIndex)

        imageLeftLocation = rect.Width - _imageLocation.X

        ' Offset keeps the tab's own X and Y and adds (width - 20, 9). For a tab at (100, 2) with
        ' width 120, the box covers x 200 to 215 and y 11 to 26, since Contains excludes the right
        ' and bottom edges.
        rect.Offset(imageLeftLocation, _imageLocation.Y)
        rect.Width = 16
        rect.Height = 16

        If rect.Contains(clickedPoint) Then

            If MyYesNo("정말 [" & Trim(tab.SelectedTab.Text) & "]창을 닫으시겠습니까?", "", True) <> Windows.Forms.DialogResult.No Then

                ' The form is found through its Tag. Closing it raises FormClosed, whose handler
                ' disposes this tab.
                Dim selectedTab As TabPage = tab.TabPages(tab.SelectedIndex)
                For Each f As Form In Me.MdiChildren
                    If f.Tag Is selectedTab Then
                        f.Close()
                        Exit For
                    End If
                Next

            End If

        End If

    End Sub

End Class
