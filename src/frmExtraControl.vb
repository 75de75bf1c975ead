''' <summary>
''' Drives eight pin switches, four GC and four OA, from a group of check boxes: checking a box
''' calls FN_bSetSwitchByStr with that pin's "Extra-" name, and unchecking it calls it with the
''' pin's normal name. The two buttons set or clear every enabled box in GroupBox1, and each box
''' that changes state fires its own CheckedChanged handler, which sends one command. Loading the
''' form runs the clear-all routine. Closing the form reports every pin whose box is still
''' unchecked.
''' </summary>
Public Class frmExtraControl

    Dim sExtraControl As String

    ''' <summary>
    ''' Builds a comma-separated list of the pins left unchecked, in fixed order from box 1 to box
    ''' 8; for example, with only boxes 2 and 5 unchecked the message reads "Pin : GC-XQ,OA-XI".
    ''' </summary>
    Private Sub Form_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dim s As String = ""
        ' The first name added has no leading comma, so each later box tests for an empty s before
        ' appending.
        If chkExtraControl1.CheckState = CheckState.Unchecked Then
            s = "GC-XI"
        End If
        If chkExtraControl2.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "GC-XQ"
            Else
                s = s & ",GC-XQ"
            End If
        End If
        If chkExtraControl3.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "GC-YI"
            Else
                s = s & ",GC-YI"
            End If
        End If
        If chkExtraControl4.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "GC-YQ"
            Else
                s = s & ",GC-YQ"
            End If
        End If
        If chkExtraControl5.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "OA-XI"
            Else
                s = s & ",OA-XI"
            End If
        End If
        If chkExtraControl6.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "OA-XQ"
            Else
                s = s & ",OA-XQ"
            End If
        End If
        If chkExtraControl7.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "OA-YI"
            Else
                s = s & ",OA-YI"
            End If
        End If
        If chkExtraControl8.CheckState = CheckState.Unchecked Then
            If s = "" Then
                s = "OA-YQ"
            Else
                s = s & ",OA-YQ"
            End If
        End If
        ' No message appears when every box is checked.
        If s <> "" Then
            MsgBox("Pin : " & s & vbCrLf & "Exit External Control mode.")
        End If
    End Sub

    Private Sub frmExtraControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reuses the clear-all routine, so any box the designer left checked is switched to its
        ' normal setting when the form opens; boxes that are already unchecked raise no
        ' CheckedChanged event and send nothing.
        Call btnAllUnSelected_Click(sender, e)
    End Sub

    Private Sub btnAllSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelected.Click
        ' Both buttons stay disabled for the whole loop, because DoEvents below lets other clicks
        ' run while the boxes change.
        btnAllSelected.Enabled = False
        btnAllUnSelected.Enabled = False
        ' Only direct children of GroupBox1 are visited, and any child that is not a CheckBox is
        ' skipped.
        For Each ctl As Control In GroupBox1.Controls
            If TypeOf ctl Is CheckBox Then
                ' Pumps pending messages before each box, so the form repaints while the switch
                ' commands run one by one.
                System.Windows.Forms.Application.DoEvents()
                Dim cb As CheckBox = DirectCast(ctl, CheckBox)
                ' Disabled boxes keep their state. Setting Checked raises CheckedChanged only when
                ' the value actually changes, so only boxes that change send a command.
                If cb.Enabled = True Then cb.Checked = True
            End If
        Next
        btnAllSelected.Enabled = True
        btnAllUnSelected.Enabled = True
    End Sub

    ''' <summary>
    ''' Public, unlike the select-all handler, and is also called from the form's Load handler.
    ''' </summary>
    Public Sub btnAllUnSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllUnSelected.Click
        btnAllSelected.Enabled = False
        btnAllUnSelected.Enabled = False
        For Each ctl As Control In GroupBox1.Controls
            If TypeOf ctl Is CheckBox Then
                System.Windows.Forms.Application.DoEvents()
                Dim cb As CheckBox = DirectCast(ctl, CheckBox)
                If cb.Enabled = True Then cb.Checked = False
            End If
        Next
        btnAllSelected.Enabled = True
        btnAllUnSelected.Enabled = True
    End Sub

    Private Sub chkExtraControl1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl1.CheckedChanged
        ' Shows the wait cursor while the switch command is sent.
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        ' CBool of the CheckState treats Unchecked (0) as False, and both Checked (1) and
        ' Indeterminate (2) as True, so only an unchecked box takes the Else branch.
        If CBool(chkExtraControl1.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-GC-XI", "", sException) Then
            End If
        Else
            ' For the four GC pins, the normal name carries a "_Set" suffix.
            If Not FN_bSetSwitchByStr("GC-XI_Set", "", sException) Then
            End If
        End If
        ' Runs whether or not the switch call returned True, passing sException, which starts out
        ' empty, together with the VB Err object.
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl2.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        If CBool(chkExtraControl2.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-GC-XQ", "", sException) Then
            End If
        Else
            If Not FN_bSetSwitchByStr("GC-XQ_Set", "", sException) Then
            End If
        End If
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl3.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        If CBool(chkExtraControl3.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-GC-YI", "", sException) Then
            End If
        Else
            If Not FN_bSetSwitchByStr("GC-YI_Set", "", sException) Then
            End If
        End If
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl4.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        If CBool(chkExtraControl4.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-GC-YQ", "", sException) Then
            End If
        Else
            If Not FN_bSetSwitchByStr("GC-YQ_Set", "", sException) Then
            End If
        End If
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl5.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        If CBool(chkExtraControl5.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-OA-XI", "", sException) Then
            End If
        Else
            ' For the four OA pins, the normal name is the bare pin name without a "_Set" suffix,
            ' unlike the GC pins.
            If Not FN_bSetSwitchByStr("OA-XI", "", sException) Then
            End If
        End If
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl6.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        If CBool(chkExtraControl6.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-OA-XQ", "", sException) Then
            End If
        Else
            If Not FN_bSetSwitchByStr("OA-XQ", "", sException) Then
            End If
        End If
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl7.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        If CBool(chkExtraControl7.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-OA-YI", "", sException) Then
            End If
        Else
            If Not FN_bSetSwitchByStr("OA-YI", "", sException) Then
            End If
        End If
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

    Private Sub chkExtraControl8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExtraControl8.CheckedChanged
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim sException As String = ""
        ' Same pattern as box 7, applied to the OA-YQ pin.
        If CBool(chkExtraControl8.CheckState) Then
            If Not FN_bSetSwitchByStr("Extra-OA-YQ", "", sException) Then
            End If
        Else
            If Not FN_bSetSwitchByStr("OA-YQ", "", sException) Then
            End If
        End If
        ' As with every box, the error handler runs after either branch.
        Sub_ErrHandler(sException, Err, "Set Extra Control ", True, 0)
    End Sub

End Class
