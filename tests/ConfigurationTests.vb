''' <summary>
''' Exercises loading a part-number configuration through the UI and the INI readers behind it: the
''' sample part's tables, switches and tabs, the dialog's refusals, a part file deleted after it was
''' listed, malformed INI values, the pin grid and generating a new part file. Tests that add files
''' to the configuration folder delete them in Finally, clearing the attributes first, because
''' File.Copy keeps the source's attributes and File.Delete fails on a read-only file. Ui.LoadPart
''' and Ui.Run return the messages shown, so an array holding only the part prompt means no error
''' box appeared.
''' </summary>
Public Class ConfigurationTests

    ''' <summary>
    ''' The folder of part .ini files beside the program; the generate test expects its new file
    ''' here, matching the path in its success message.
    ''' </summary>
    Private Shared ReadOnly s_sConfigDir As String = IO.Path.Combine(Application.StartupPath, "ICRConfig")

    <Fact>
    Public Sub LoadConfiguration_ReadsThePartAppliesItsSwitchesAndShowsItsTabs()
        ' Only the part-selection prompt is shown, so loading the sample part raised no error box.
        Assert.Equal(New String() {"Please Select Part Number"}, Ui.LoadPart())
        Ui.Run(Sub()
                   ' UBound gives the last index, not the count: tCMD ends at 48 and tICRPin at
                   ' 32, and that last pin is the Future Use one.
                   Assert.Equal(48, UBound(tCMD))
                   Assert.Equal(32, UBound(tICRPin))
                   Assert.Equal("Future Use", tICRPin(32).sPinName)
                   Assert.True(tICRFunction.bMPD AndAlso tICRFunction.bBWC AndAlso tICRFunction.bPDBID AndAlso tICRFunction.bTIAOA)
                   ' The part's feature flags: the single-path features are set, while the BothIQ
                   ' and BothXY variants stay clear.
                   Assert.False(tICRFunction.bVCCBothIQ OrElse tICRFunction.bMCBothXY OrElse tICRFunction.bSHDBothXY OrElse tICRFunction.bBWCBothXY)
                   ' The PD boxes switch each photodiode on; the all-off step leaves GC-XI on its set path.
                   Assert.True(ICR_CUS.Switch(SW_PD_SELECT.cXIP) AndAlso ICR_CUS.Switch(13))
                   ' Switch 14 stays off because the all-off step is not followed by a command
                   ' that turns it on.
                   Assert.False(ICR_CUS.Switch(14))
                   ' Assert.Equal compares the sequences in order, so the tab order is checked as
                   ' well as which tabs are present; TabPage2 and TabPage5 are missing until
                   ' engineering mode is entered.
                   Assert.Equal(New TabPage() {Main.TabPage1, Main.TabPage3, Main.TabPage4, Main.TabPage6}, Main.TabControl1.TabPages.Cast(Of TabPage)())
                   Assert.Equal("ICR P/N Configuration File : " & S_SAMPLE_PART, Main.ToolStripStatusLabel2.Text)
                   Assert.True(Main.GroupBox2.Enabled AndAlso Main.GroupBox8.Enabled AndAlso Main.GroupBox12.Enabled)
                   Dim fVoltage As Single = -1
                   ' GetChannelVoltage returns True only while the board is attached, and MPD
                   ' still holds 0 V after the load.
                   Assert.True(ICR_CUS.GetChannelVoltage(_DAC_SET_CH.MPD, fVoltage))
                   Assert.Equal(0, fVoltage)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadConfiguration_OKWithoutADeviceOrAFile_SaysSoAndLetsTheUserTryAgain()
        Ui.Restart()
        Dim lstShown = Ui.LoadConfiguration(Sub(dlg)
                                                Dim mnuBoard = CType(Main.ToolStripMenuItem1.DropDownItems("ICR0001"), ToolStripMenuItem)
                                                ' With the board unchecked, OK gives the USB-device
                                                ' message; rechecking it and clearing the part gives
                                                ' the file message, in the order asserted below.
                                                mnuBoard.Checked = False
                                                dlg.OK_Button.PerformClick()
                                                mnuBoard.Checked = True
                                                dlg.cboConfigFiles.SelectedIndex = -1
                                                dlg.OK_Button.PerformClick()
                                                ' Once these clicks are over, the dialog is still there for another try.
                                                dlg.BeginInvoke(New MethodInvoker(Sub()
                                                                                      Assert.True(dlg.Visible)
                                                                                      dlg.cboConfigFiles.SelectedItem = S_SAMPLE_PART
                                                                                      dlg.OK_Button.PerformClick()
                                                                                  End Sub))
                                            End Sub)
        ' The prompt comes first, then the two refusals in the order of the clicks.
        Assert.Equal(New String() {"Please Select Part Number", "Click Menu{USB Device} to select USB device firstly.", "Please select ICR P/N configuration file firstly."}, lstShown)
        Ui.Run(Sub() Assert.Equal("ICR P/N Configuration File : " & S_SAMPLE_PART, Main.ToolStripStatusLabel2.Text))
    End Sub

    <Fact>
    Public Sub LoadConfiguration_AfterAPNFileIsRemoved_StillOpens()
        ' Named like the other part files, as item(part).ini, so the dialog lists it as a part.
        Dim sPath As String = IO.Path.Combine(s_sConfigDir, "9999(ICR-REMOVED).ini")
        IO.File.Copy(IO.Path.Combine(s_sConfigDir, S_SAMPLE_PART & ".ini"), sPath)
        Try
            Ui.LoadConfiguration(Sub(dlg)
                                     ' The last listed part, whose index is past the end once a file goes.
                                     dlg.cboConfigFiles.SelectedIndex = dlg.cboConfigFiles.Items.Count - 1
                                     dlg.OK_Button.PerformClick()
                                 End Sub)
        Finally
            ' Runs even when the dialog fails, so the copy never stays in the folder for later
            ' tests.
            IO.File.SetAttributes(sPath, IO.FileAttributes.Normal)
            IO.File.Delete(sPath)
        End Try
        ' Loading the sample part afterwards still shows only the prompt.
        Assert.Equal(New String() {"Please Select Part Number"}, Ui.LoadPart())
    End Sub

    <Fact>
    Public Sub PNFile_WithABadValueOrAMissingName_IsRefusedWithItsMessage()
        ' Written to the temp folder rather than the configuration folder, so the dialog never
        ' lists it.
        Dim sPath As String = IO.Path.Combine(IO.Path.GetTempPath(), "bad-part.ini")
        Try
            ' Switch_Value1=2 is the bad value, and Pin1 has its index but no Name key.
            IO.File.WriteAllText(sPath, "[CommandNum]" & vbCrLf & "Number_of_Command=1" & vbCrLf & "[Command1]" & vbCrLf & "Name=MC-X" & vbCrLf &
                                 "Switch_Setting_Step_Number=1" & vbCrLf & "Switch_Idex1=11" & vbCrLf & "Switch_Value1=2" & vbCrLf &
                                 "[PinNum]" & vbCrLf & "Number_of_Pin=1" & vbCrLf & "[Pin1]" & vbCrLf & "MotherBoardPinIdex=1" & vbCrLf)
            Dim sErr As String = ""
            ' The reader returns False and passes the text back through sErr; StartsWith is used
            ' because the message goes on past the checked part.
            Assert.False(FN_bGetCommandList(sPath, sErr))
            Assert.StartsWith("Invalid settings for Command1 / Switch_Value1" & vbCrLf & "Switch Value1 2 setting error .", sErr)
            ' Cleared so the check below can match only the pin message.
            sErr = ""
            Assert.False(FN_bGetPinNameList(sPath, sErr))
            Assert.StartsWith("Invalid settings for Pin1 / Name :" & vbCrLf & "Please check " & sPath, sErr)
        Finally
            IO.File.Delete(sPath)
        End Try
    End Sub

    <Fact>
    Public Sub PinDefinition_ListsThePartsPins_FutureUseByNumberAndNameOnly()
        Ui.LoadPart()
        Dim rows As New List(Of Object())
        ' The second action gets the form the menu click opens; it reads every grid row and then
        ' closes the form.
        Ui.Run(Sub() Main.PinMapToolStripMenuItem.PerformClick(),
               Sub(frm)
                   For Each row As DataGridViewRow In CType(frm, frmPin).DataGridView.Rows
                       rows.Add(row.Cells.Cast(Of DataGridViewCell).Select(Function(cell) cell.Value).ToArray())
                   Next
                   frm.Close()
               End Sub)
        Assert.Equal(32, rows.Count)
        ' A row holds the pin number as an Integer, then name, pin, connector and description as
        ' text; Future Use rows keep only number and name, with the other cells Nothing.
        Assert.Equal(New Object() {1, "VCC-XI", "1", "J1-1", "TIA supply X-I"}, rows(0))
        Assert.Equal(New Object() {32, "Future Use", Nothing, Nothing, Nothing}, rows(31))
    End Sub

    <Fact>
    Public Sub Generate_WritesTheNewPNFileFromTheTemplate_AndRefusesAnExistingOne()
        ' The generator builds the name as item(part).ini from the two boxes below.
        Dim sNewFile As String = IO.Path.Combine(s_sConfigDir, "2002(ICR-NEW_02).ini")
        Dim generate As Action = Sub()
                                     Main.txtItem.Text = "2002"
                                     Main.txtPN.Text = "ICR-NEW_02"
                                     Main.txtDescrip.Text = "Generated part"
                                     Ui.Click(Main.btnGenerate)
                                 End Sub
        Try
            ' Generate sits on a tab that only engineering mode adds.
            Ui.EnterEngineeringMode()
            Dim lstShown = Ui.Run(generate)
            ' Assert.Single also checks that exactly one message was shown.
            Assert.Equal("Create new part number configration file successfully." & vbCrLf & "Path is " & Application.StartupPath & "\ICRConfig\2002(ICR-NEW_02).ini", Assert.Single(lstShown))
            Assert.Equal("2002", FN_sGetFromINI("Info", "Item Number", sNewFile))
            Assert.Equal("ICR-NEW_02", FN_sGetFromINI("Info", "Part Number", sNewFile))
            Assert.Equal("Generated part", FN_sGetFromINI("Info", "Description", sNewFile))
            ' The template gives 48 commands.
            Assert.Equal("48", FN_sGetFromINI("CommandNum", "Number_of_Command", sNewFile))

            ' The same item and part number again name an existing file, so it is refused.
            lstShown = Ui.Run(generate)
            Assert.Contains("Already existed", Assert.Single(lstShown))
        Finally
            ' Exists guards the case where the first generate failed before writing.
            If IO.File.Exists(sNewFile) Then
                IO.File.SetAttributes(sNewFile, IO.FileAttributes.Normal)
                IO.File.Delete(sNewFile)
            End If
        End Try
    End Sub

End Class
