''' <summary>
''' Password dialog that unlocks protected tabs of frmMain. Sub_InitForm and the Load handler reset
''' the flag and the expected password. cmdOK_Click compares the typed text, rebuilds frmMain's tab
''' set, and closes with OK on a match, while the cancel button closes with Cancel. Callers read the
''' outcome through FN_bPasswordGood after ShowDialog returns, and the Enter and Escape keys map to
''' the two buttons.
''' </summary>
Public Class frmPassword

#Region "Declarations"
    Private m_iMyID As Integer
    Private m_sPassword As String
    ''' <summary>
    ''' Set True only by a matching password; it is cleared on init, on load and on cancel.
    ''' </summary>
    Private m_bPasswordGood As Boolean

    Private Const m_S_DEFAULT_PW As String = "ENGINEER" 'Set your personal password here.
#End Region

#Region "Subs & Functions"

    Public Sub Sub_InitForm(ByVal iWindowID As Integer, Optional bProduction As Boolean = False)

        m_iMyID = iWindowID
        m_bPasswordGood = False
        m_sPassword = m_S_DEFAULT_PW

    End Sub

    'Button Handlers
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim sErrorMsg As String = ""

        ' The PD check boxes are hidden while the tabs are rearranged and are shown again only on
        ' a match, so a wrong password leaves them hidden.
        frmMain.chkPD1.Visible = False
        frmMain.chkPD2.Visible = False
        frmMain.chkPD3.Visible = False
        frmMain.chkPD4.Visible = False
        frmMain.chkPD5.Visible = False
        frmMain.chkPD6.Visible = False
        frmMain.chkPD7.Visible = False
        frmMain.chkPD8.Visible = False

        ' Under Mono, removing a tab page that holds the focus fails, so the tab control takes it first.
        frmMain.TabControl1.Focus()
        ' Both tabs are removed up front, so a failed attempt leaves them off the main form.
        frmMain.TabControl1.Controls.Remove(frmMain.TabPage5)
        frmMain.TabControl1.Controls.Remove(frmMain.TabPage2)


        ' Only the stored password is accepted, case-insensitively.
        If txtPassword.Text.ToUpper = m_sPassword.ToUpper Then
            ' TabPage2 is re-added only when it is absent and a device is connected, while
            ' TabPage5 is added on every successful match.
            If frmMain.TabControl1.Controls.Find(frmMain.TabPage2.Name, False).Count <= 0 And bConnectDevice Then
                frmMain.TabControl1.Controls.Add(frmMain.TabPage2)
            End If
            m_bPasswordGood = True
            txtPassword.Focus()
            txtPassword.SelectAll()
            txtPassword.Clear()
            ' Hiding keeps m_bPasswordGood readable through FN_bPasswordGood after the dialog
            ' returns. The result hides the dialog and ends ShowDialog, which re-enables the main
            ' window (under Mono a plain Hide leaves it disabled).
            Me.DialogResult = DialogResult.OK
            frmMain.TabControl1.Controls.Add(frmMain.TabPage5)
            ' With a device connected the user lands on TabPage2; otherwise the user lands on
            ' TabPage5.
            If bConnectDevice Then
                frmMain.TabControl1.SelectedTab = frmMain.TabPage2
            Else
                frmMain.TabControl1.SelectedTab = frmMain.TabPage5
            End If

            Call Reset()
            ' A failed template listing is shown as a critical message but does not undo the
            ' unlock.
            If Not FN_bShowTemplateFiles(sErrorMsg) Then
                MsgBox(sErrorMsg, MsgBoxStyle.Critical)
            End If
            frmMain.btnSetAllSwtich.Focus()
            frmMain.EngineeringToolStripMenuItem.Enabled = False

            frmMain.chkPD1.Visible = True
            frmMain.chkPD2.Visible = True
            frmMain.chkPD3.Visible = True
            frmMain.chkPD4.Visible = True
            frmMain.chkPD5.Visible = True
            frmMain.chkPD6.Visible = True
            frmMain.chkPD7.Visible = True
            frmMain.chkPD8.Visible = True

        Else
            ' On a mismatch the text stays selected, so the next attempt overwrites it.
            Call MsgBox("Invalid Password, try again!", MsgBoxStyle.Exclamation, Me.Text)
            txtPassword.Focus()
            txtPassword.SelectAll()
        End If

    End Sub

    Public Function FN_bPasswordGood() As Boolean

        FN_bPasswordGood = m_bPasswordGood

    End Function

    Private Sub frmPassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOK_Click(sender, e)
        ElseIf e.KeyCode = Keys.Escape Then
            Call Button1_Click(sender, e)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        m_bPasswordGood = False
        txtPassword.Focus()
        txtPassword.SelectAll()
        Me.DialogResult = DialogResult.Cancel

    End Sub

    Private Sub frmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtPassword.Text = ""
        txtPassword.Focus()
        txtPassword.SelectAll()
        m_bPasswordGood = False
        ' Load restores the expected password and clears the flag, so each showing of the dialog
        ' starts locked.
        m_sPassword = m_S_DEFAULT_PW

    End Sub

#End Region

End Class
