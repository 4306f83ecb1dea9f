' Test harness: one UI thread for every form, a watcher that answers the program's dialogs, and the
' login that every test starts behind (the licence web check cannot finish here, so the harness
' leaves the login form as the check's success leaves it).
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    Private host As Form
    Private stuck As Boolean
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly seen As New HashSet(Of Form)
    ''' <summary>Texts of the message boxes shown since the last Reset.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answer given to Yes/No message boxes.</summary>
    Public Answer As DialogResult = DialogResult.Yes

    Private Sub Start()
        If host IsNot Nothing Then Return
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Form With {.ShowInTaskbar = False}
                                Dim h = host.Handle
                                Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler tm.Tick, AddressOf Watch
                                tm.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread and returns when it ends.</summary>
    Public Sub Run(action As Action)
        Start()
        If Not host.InvokeRequired Then action() : Return
        ' A UI thread that hung once stays stuck: later tests fail at once instead of waiting.
        If stuck Then Throw New TimeoutException("The UI thread hung in an earlier test.")
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        host.BeginInvoke(Sub()
                             Try
                                 action()
                             Catch ex As Exception
                                 err = ex
                             Finally
                                 done.Set()
                             End Try
                         End Sub)
        If Not done.WaitOne(TimeSpan.FromMinutes(2)) Then
            stuck = True
            Throw New TimeoutException("The UI work did not finish within 2 minutes.")
        End If
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Public Function Run(Of T)(f As Func(Of T)) As T
        Dim r As T
        Run(Sub() r = f())
        Return r
    End Function

    ''' <summary>The next shown dialog of type TForm is handed to the handler (on the UI thread).</summary>
    Public Sub OnDialog(Of TForm As Form)(handler As Action(Of TForm))
        SyncLock handlers
            handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(TForm), Sub(f) handler(DirectCast(f, TForm))))
        End SyncLock
    End Sub

    Public Sub Reset()
        SyncLock handlers
            handlers.Clear()
        End SyncLock
        Messages.Clear()
        Answer = DialogResult.Yes
    End Sub

    Private Sub Watch(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse seen.Contains(f) OrElse f Is host Then Continue For
            If f.GetType().FullName = "System.Windows.Forms.MessageBox+MessageBoxForm" Then
                seen.Add(f)
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim buttons = CType(f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), Button())
                ' Mono's buttons carry no matching DialogResult (its No button has Cancel): the caption decides.
                Dim b = buttons.FirstOrDefault(Function(x) x IsNot Nothing AndAlso x.Text.Replace("&", "") = Answer.ToString())
                If b Is Nothing Then b = buttons.First(Function(x) x IsNot Nothing)
                f.BeginInvoke(New Action(AddressOf b.PerformClick))
            ElseIf f.Modal AndAlso f.Enabled Then ' a disabled dialog waits behind a message box of its own Load
                seen.Add(f)
                f.BeginInvoke(New Action(Sub() Handle(f)))
            End If
        Next
    End Sub

    Private Sub Handle(f As Form)
        Dim h As Action(Of Form) = Nothing
        SyncLock handlers
            Dim i = handlers.FindIndex(Function(x) x.Key.IsInstanceOfType(f))
            If i >= 0 Then h = handlers(i).Value : handlers.RemoveAt(i)
        End SyncLock
        If h Is Nothing Then f.Close() Else h(f)
    End Sub

    ''' <summary>Answers the next file dialog by typing the path into its file name box and pressing Open.</summary>
    Public Sub PickFile(path As String)
        OnDialog(Of Form)(Sub(d)
                              Dim owner = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                              CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), ComboBox).Text = path
                              d.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                          End Sub)
    End Sub

    ''' <summary>Raises a control event the way the control itself does (e.g. a grid double click).</summary>
    Public Sub Raise(c As Object, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Lets queued UI work (BeginInvoke, timers) run on the UI thread.</summary>
    Public Sub Pump()
        Application.DoEvents()
    End Sub
End Module
