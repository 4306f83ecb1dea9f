''' <summary>
''' A search box user control that resolves typed text into a code and a display name: pressing
''' Enter, clicking the button, or leaving the control with unresolved text runs ProcFind. ProcFind
''' dispatches on AcceptType to a modMain selection routine, then stores the returned code and shows
''' the returned name. m_sCode holds the resolved code, and any later edit of the text clears it and
''' raises AfterFind with False. FindName and SetTextCode fill code and text from outside, with
''' FindName looking the name up through modMain_SQL. When TabEnterKey is set, Up, Down and a
''' successful Enter move focus to a neighbouring control.
''' </summary>
Public Class ucFindBox

    ''' <summary>
    ''' The values form two groups, 0 to 2 and 10 to 12; the three in the second group all go
    ''' through the base code routines.
    ''' </summary>
    Public Enum enFindBoxType
        EFB_CUST = 0
        EFB_USER = 1
        EFB_ASET = 2

        EFB_ITEM = 10
        EFB_ZONE = 11
        EFB_DEPT = 12
    End Enum

    Public Event AfterFind(sender As Object, succ As Boolean)
    Public Event KeyDownUC(sender As Object, e As KeyEventArgs)

    ''' <summary>
    ''' A code already held makes Enter return True without a lookup. The button always searches,
    ''' and with a held code sFind stays empty, so the search runs with an empty term. Example: with
    ''' code "C01" held, Enter returns True at once, while the button runs the search with "".
    ''' </summary>
    Private Function ProcFind(Optional bSeachBtn As Boolean = False) As Boolean
        Dim sName As String = ""
        Dim sCode As String = ""
        Dim bRtn As Boolean = False
        Dim sFind As String = ""

        If m_sCode <> "" Then
            If bSeachBtn = False Then
                bRtn = True
                Return bRtn
            End If
        Else
            sFind = txtFind.Text
        End If

        Select Case m_AcceptType
            Case enFindBoxType.EFB_CUST
                sName = modMain.SelCust(sFind, sCode, m_AddNew)
            Case enFindBoxType.EFB_USER
                sName = modMain.SelUser(sFind, sCode, m_AddNew)
            Case enFindBoxType.EFB_ITEM
                sName = modMain.SelBaseCode(sFind, sCode, modMain_define.enmBaseCodeType.CD_ITEM)
            Case enFindBoxType.EFB_ZONE
                sName = modMain.SelBaseCode(sFind, sCode, modMain_define.enmBaseCodeType.CD_ZONE)
            Case enFindBoxType.EFB_DEPT
                sName = modMain.SelBaseCode(sFind, sCode, modMain_define.enmBaseCodeType.CD_DEPT)
        End Select

        ' An empty code means the search found nothing or was cancelled, so focus goes back to the
        ' text for another try.
        If sCode = "" Then
            txtFind.Select()
            bRtn = False
        Else
            ' The text is set before the code because TextChanged clears any held code. Listeners
            ' therefore see AfterFind False from the old code and then True for the new one.
            txtFind.Text = sName
            m_sCode = sCode

            RaiseEvent AfterFind(Me, True)

            bRtn = True
        End If

        Return bRtn
    End Function

    ''' <summary>
    ''' No AfterFind is raised with True here. Setting the text first keeps the new code from being
    ''' wiped by TextChanged.
    ''' </summary>
    Public Sub SetTextCode(sCode As String, sName As String)
        txtFind.Text = sName
        m_sCode = sCode
    End Sub

    ''' <summary>
    ''' An empty code clears both values without a lookup.
    ''' </summary>
    Public Sub FindName(sCode As String)
        Dim sName As String

        If sCode = "" Then
            txtFind.Text = ""
            m_sCode = ""

            Exit Sub
        End If

        sName = ""
        Select Case m_AcceptType
            Case enFindBoxType.EFB_CUST
                sName = modMain_SQL.GetName_Cust(sCode)
            Case enFindBoxType.EFB_USER
                sName = modMain_SQL.GetName_User(sCode)
            Case enFindBoxType.EFB_ITEM, _
                enFindBoxType.EFB_ZONE, enFindBoxType.EFB_DEPT
                ' The three base code kinds share one name lookup that takes only the code.
                sName = modMain_SQL.GetName_BaseCode(sCode)
        End Select

        txtFind.Text = sName
        m_sCode = sCode
    End Sub

    <System.ComponentModel.Browsable(True), _
    System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            Return txtFind.Text
        End Get
        Set(ByVal value As String)
            txtFind.Text = value
        End Set
    End Property

    <System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Code() As String
        Get
            Return m_sCode
        End Get
    End Property

    ''' <summary>
    ''' An empty string means the current text is unresolved.
    ''' </summary>
    Private m_sCode As String = ""

    <System.ComponentModel.Description("검색실패시 신규등록할 지 여부"), _
    System.ComponentModel.Category("동작"), _
    System.ComponentModel.DefaultValue(False)> _
    Public Property AddNew() As Boolean
        Get
            Return m_AddNew
        End Get
        Set(ByVal Value As Boolean)
            m_AddNew = Value
        End Set
    End Property

    <System.ComponentModel.Description("엔터키와 상하방향키를 눌렀을때 Tab처리 여부"), _
    System.ComponentModel.Category("동작"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Property TabEnterKey() As Boolean
        Get
            Return m_TabEnterKey
        End Get
        Set(ByVal Value As Boolean)
            m_TabEnterKey = Value
        End Set
    End Property

    <System.ComponentModel.Description("입력허용 Type"), _
    System.ComponentModel.Category("동작"), _
    System.ComponentModel.DefaultValue(enFindBoxType.EFB_CUST)> _
    Public Property AcceptType() As enFindBoxType
        Get
            Return m_AcceptType
        End Get
        Set(ByVal Value As enFindBoxType)
            m_AcceptType = Value
        End Set
    End Property

    Private m_TabEnterKey As Boolean = True
    Private m_AcceptType As enFindBoxType = enFindBoxType.EFB_CUST
    Private m_AddNew As Boolean = False

    Private Sub btnFind_Click(sender As Object, e As EventArgs) Handles btnFind.Click
        ProcFind(True)
    End Sub

    Private Sub txtFind_Enter(sender As Object, e As EventArgs) Handles txtFind.Enter
        txtFind.SelectAll()
    End Sub

    Private Sub txtFind_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFind.KeyDown
        ' Up moves focus backward and Down forward through the tab order. Those keys are swallowed
        ' and not passed on through KeyDownUC; every other key is forwarded.
        If m_TabEnterKey = True Then
            Dim iKeyDown As Integer = 0

            Select Case e.KeyCode
                Case Keys.Up : iKeyDown = -1
                Case Keys.Down : iKeyDown = 1
            End Select

            If iKeyDown <> 0 Then
                e.SuppressKeyPress = True
                If iKeyDown = 1 Then
                    Me.FindForm().SelectNextControl(Me, True, True, True, True)
                Else
                    Me.FindForm().SelectNextControl(Me, False, True, True, True)
                End If

                Exit Sub
            End If
        End If

        RaiseEvent KeyDownUC(Me, e)
    End Sub

    Private Sub ucFindBox_Enter(sender As Object, e As EventArgs) Handles MyBase.Enter
        ' Mono raises Enter again while the text box is being selected.
        Static bEntering As Boolean
        If bEntering Then Exit Sub
        bEntering = True
        txtFind.Select()
        bEntering = False
    End Sub

    Private Sub ucFindBox_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Call RedrawControls()
    End Sub

    Private Sub RedrawControls()
        Dim rtr As Rectangle = Me.ClientRectangle
        Dim imgSize As Integer = Me.txtFind.Height

        ' A control shorter than the text box is grown to its height and left unlaid out. The size
        ' change raises Resize, which runs this layout again.
        If rtr.Height < imgSize Then
            Me.SetClientSizeCore(rtr.Width, imgSize)
            Exit Sub
        End If

        ' The button is a square as tall as the text box at the right edge. Example: width 200 and
        ' height 21 give a 179-wide text box and a 21 by 21 button at x 179.
        txtFind.SetBounds(0, 0, rtr.Width - imgSize, imgSize)
        Me.btnFind.SetBounds(rtr.Width - imgSize, 0, imgSize, imgSize)
    End Sub

    Protected Overrides Sub OnFontChanged(e As System.EventArgs)
        MyBase.OnFontChanged(e)
        Call RedrawControls()
    End Sub

    Private Sub txtFind_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFind.KeyPress
        Select Case e.KeyChar
            Case Chr(Keys.Return)
                ' Marking the key handled keeps Enter from reaching the text box; focus moves on
                ' only when a code was resolved.
                e.Handled = True

                If ProcFind() = True Then
                    If m_TabEnterKey Then
                        Me.FindForm().SelectNextControl(Me, True, True, True, True)
                    End If
                End If
        End Select
    End Sub

    Private Sub txtFind_TextChanged(sender As Object, e As EventArgs) Handles txtFind.TextChanged
        ' This check keeps designer edits and text set before the control exists from clearing the
        ' code.
        If Me.DesignMode = False AndAlso Me.Created Then
            If m_sCode <> "" Then
                m_sCode = ""
                RaiseEvent AfterFind(Me, False)
            End If
        End If
    End Sub

    Private Sub ucFindBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Validating
        ' Focus is held while text has no code, and a search is attempted. Cancel stays set even
        ' when the search succeeds, so leaving the control takes a second try.
        If m_sCode = "" And txtFind.Text <> "" Then
            e.Cancel = True
            ProcFind()
        End If
    End Sub
End Class
