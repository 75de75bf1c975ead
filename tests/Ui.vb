Imports System.Threading

''' <summary>
''' Runs test bodies on one UI thread, where the program's default form instances (My.Forms) live,
''' and answers the modal dialogs that a body opens, in the order they open.
''' </summary>
Friend Module Ui
    Private m_ctlInvoker As Control
    Private ReadOnly m_queReplies As New Queue(Of Action(Of Form))
    Private ReadOnly m_lstShown As New List(Of String)
    Private ReadOnly m_setAnswered As New HashSet(Of Form)

    Friend ReadOnly Property Main As frmMain
        Get
            Return FenvoRio.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' Runs body on the UI thread. Each modal dialog it opens goes to the next reply, or is closed
    ''' when none is left. Returns the dialogs' texts: a message box's message, a form's title.
    ''' </summary>
    Friend Function Run(ByVal body As Action, ByVal ParamArray replies() As Action(Of Form)) As List(Of String)
        SyncLock m_queReplies
            Start()
            m_queReplies.Clear()
            For Each reply In replies
                m_queReplies.Enqueue(reply)
            Next
            m_lstShown.Clear()
            Dim exFailure As Exception = Nothing
            m_ctlInvoker.Invoke(New MethodInvoker(
                Sub()
                    Try
                        If Not Main.Visible Then Main.Show()
                        body()
                    Catch ex As Exception
                        exFailure = ex
                    End Try
                End Sub))
            If exFailure IsNot Nothing Then Throw New Exception("Failed on the UI thread", exFailure)
            Return New List(Of String)(m_lstShown)
        End SyncLock
    End Function

    ''' <summary>A reply that ends the dialog with this result.</summary>
    Friend Function Answer(ByVal eResult As DialogResult) As Action(Of Form)
        Return Sub(frm) frm.DialogResult = eResult
    End Function

    Private Sub Start()
        If m_ctlInvoker IsNot Nothing Then Return
        Dim evReady As New ManualResetEvent(False)
        Dim thUi As New Thread(
            Sub()
                m_ctlInvoker = New Control()
                m_ctlInvoker.CreateControl()
                Dim tmrDialogs As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler tmrDialogs.Tick, AddressOf AnswerDialogs
                tmrDialogs.Start()
                evReady.Set()
                Application.Run()
            End Sub)
        thUi.SetApartmentState(ApartmentState.STA)
        thUi.IsBackground = True
        thUi.Start()
        evReady.WaitOne()
        ' Ends the loop before the runner exits, which would otherwise abort the thread mid-paint.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() m_ctlInvoker.Invoke(New MethodInvoker(AddressOf Application.ExitThread))
    End Sub

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        m_setAnswered.RemoveWhere(Function(frm) Not frm.Visible)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.Modal AndAlso frm.Visible AndAlso m_setAnswered.Add(frm) Then
                m_lstShown.Add(DialogText(frm))
                Dim reply As Action(Of Form) = If(m_queReplies.Count > 0, m_queReplies.Dequeue(), Sub(f) f.Close())
                ' Begun later, so a dialog that the reply opens is answered by the next tick.
                frm.BeginInvoke(New MethodInvoker(Sub() reply(frm)))
            End If
        Next
    End Sub

    Private Function DialogText(ByVal frm As Form) As String
        Dim fiText = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(fiText IsNot Nothing, CStr(fiText.GetValue(frm)), frm.Text)
    End Function

End Module
