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
    Private ReadOnly m_dicSeen As New Dictionary(Of Form, Date)
    Private m_exFailure As Exception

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
            m_exFailure = Nothing
            Dim arBody = m_ctlInvoker.BeginInvoke(New MethodInvoker(
                Sub()
                    Try
                        ' A dialog answered in an earlier run may be shown again, as a new showing.
                        m_setAnswered.Clear()
                        m_dicSeen.Clear()
                        If Not Main.Visible Then
                            Main.Show()
                            ' The start leaves the USB Device menu open; a user's next click closes it.
                            Main.ToolStripMenuItem1.HideDropDown()
                        End If
                        body()
                    Catch ex As Exception
                        m_exFailure = ex
                    End Try
                End Sub))
            If Not arBody.AsyncWaitHandle.WaitOne(TimeSpan.FromSeconds(60)) Then
                Throw New TimeoutException("Still busy on the UI thread; open dialogs: " & String.Join(", ", m_setAnswered.Select(AddressOf DialogText)))
            End If
            If m_exFailure IsNot Nothing Then Throw New Exception("Failed on the UI thread", m_exFailure)
            Return New List(Of String)(m_lstShown)
        End SyncLock
    End Function

    Friend Const S_SAMPLE_PART As String = "1001(ICR-SAMPLE-01)"

    ''' <summary>Closes the main window (answering Yes to its question); the next Run opens a new one.</summary>
    Friend Sub Restart()
        Run(Sub() Main.Close(), Answer(DialogResult.Yes))
    End Sub

    ''' <summary>Chooses the attached board from the USB Device menu, as a user clicks it.</summary>
    Friend Sub SelectBoard()
        Main.ToolStripMenuItem1.DropDownItems("ICR0001").PerformClick()
    End Sub

    ''' <summary>Selects the board and opens Load Configuration; reply answers its dialog.</summary>
    Friend Function LoadConfiguration(ByVal reply As Action(Of frmSelectPN)) As List(Of String)
        Return Run(Sub()
                       SelectBoard()
                       Main.LoadConfiToolStripMenuItem.PerformClick()
                   End Sub,
                   Sub(frm) reply(CType(frm, frmSelectPN)))
    End Function

    ''' <summary>Selects the board and loads a part through Load Configuration's OK.</summary>
    Friend Function LoadPart(Optional ByVal sPart As String = S_SAMPLE_PART) As List(Of String)
        Return LoadConfiguration(Sub(dlg)
                                     dlg.cboConfigFiles.SelectedItem = sPart
                                     dlg.OK_Button.PerformClick()
                                 End Sub)
    End Function

    ''' <summary>Opens Engineering Mode from its menu with the right password.</summary>
    Friend Function EnterEngineeringMode() As List(Of String)
        Return Run(Sub()
                       SelectBoard()
                       Main.EngineeringToolStripMenuItem.PerformClick()
                   End Sub, TypePassword("ENGINEER"))
    End Function

    ''' <summary>A reply to the password dialog: types the password and presses OK.</summary>
    Friend Function TypePassword(ByVal sPassword As String) As Action(Of Form)
        Return Sub(frm)
                   CType(frm, frmPassword).txtPassword.Text = sPassword
                   CType(frm, frmPassword).cmdOK.PerformClick()
               End Sub
    End Function

    ''' <summary>The voltage the board holds on a DAC channel.</summary>
    Friend Function Voltage(ByVal iChannel As Integer) As Single
        Dim fVoltage As Single
        Assert.True(ICR_CUS.GetChannelVoltage(iChannel, fVoltage))
        Return fVoltage
    End Function

    ''' <summary>Brings the button's tab to the front, as a user must, and clicks the button.</summary>
    Friend Sub Click(ByVal btn As Button)
        Dim ctlPage As Control = btn
        While ctlPage IsNot Nothing AndAlso Not TypeOf ctlPage Is TabPage
            ctlPage = ctlPage.Parent
        End While
        If ctlPage IsNot Nothing Then Main.TabControl1.SelectedTab = CType(ctlPage, TabPage)
        btn.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as the user's mouse or key does, through its On... method.</summary>
    Friend Sub Raise(ByVal ctl As Control, ByVal sOnEvent As String, ByVal e As EventArgs)
        ctl.GetType().GetMethod(sOnEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(ctl, New Object() {e})
    End Sub

    ''' <summary>A reply that ends the dialog with this result.</summary>
    Friend Function Answer(ByVal eResult As DialogResult) As Action(Of Form)
        Return Sub(frm)
                   Dim btnAnswer = frm.Controls.OfType(Of Button).FirstOrDefault(Function(btn) btn.DialogResult = eResult)
                   If btnAnswer IsNot Nothing Then btnAnswer.PerformClick() Else frm.DialogResult = eResult
               End Sub
    End Function

    Private Sub Start()
        If m_ctlInvoker IsNot Nothing Then Return
        Dim evReady As New ManualResetEvent(False)
        Dim thUi As New Thread(
            Sub()
                AddHandler Application.ThreadException, Sub(sender, e) m_exFailure = e.Exception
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
            If Not (frm.Modal AndAlso frm.Visible) OrElse m_setAnswered.Contains(frm) Then
                m_dicSeen.Remove(frm)
            ElseIf Not m_dicSeen.ContainsKey(frm) Then
                m_dicSeen(frm) = Now
            ElseIf Now - m_dicSeen(frm) > TimeSpan.FromMilliseconds(200) Then
                ' Answered once it has been on screen a moment, after its Load and Shown.
                m_dicSeen.Remove(frm)
                m_setAnswered.Add(frm)
                m_lstShown.Add(DialogText(frm))
                ' A reply of Nothing, or none left, closes the dialog.
                Dim reply As Action(Of Form) = If(m_queReplies.Count > 0, m_queReplies.Dequeue(), Nothing)
                If reply Is Nothing Then reply = Sub(f) f.Close()
                ' Begun later, so a dialog that the reply opens is answered by the next tick.
                m_ctlInvoker.BeginInvoke(New MethodInvoker(Sub() reply(frm)))
            End If
        Next
    End Sub

    Private Function DialogText(ByVal frm As Form) As String
        Dim fiText = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Return If(fiText IsNot Nothing, CStr(fiText.GetValue(frm)), frm.Text)
    End Function

End Module
