<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test here drives the main window on the shared UI thread and changes shared files, so the
''' assembly attribute above turns off parallel runs.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsTheTitleTheBlockDiagramOnlyAndTheAttachedBoard()
        ' Restart closes the main window and answers Yes to its question, so the next Run shows a
        ' fresh window and its start-up state is what gets checked.
        Ui.Restart()
        Ui.Run(Sub()
                   Assert.Matches("^BravoRo ICR CUS Identifier Utility V\d+\.\d+\.\d+$", Main.Text)
                   ' The tab control must hold the block-diagram page alone; any other page
                   ' present at start fails the comparison.
                   Assert.Equal(New TabPage() {Main.TabPage1}, Main.TabControl1.TabPages.Cast(Of TabPage)())
                   ' The devices file also lists a root hub, which is no board.
                   Assert.Equal(New String() {"ICR0001"}, Main.ToolStripMenuItem1.DropDownItems.Cast(Of ToolStripItem).Select(Function(item) item.Name))
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectingTheBoard_ChecksItAndHandsItsNameToTheBoardLibrary()
        Dim sDevices As String = IO.Path.Combine(Application.StartupPath, "usb-devices.txt")
        ' The devices file's text is kept so the Finally block can restore it even when an
        ' assertion fails.
        Dim sAttached As String = IO.File.ReadAllText(sDevices)
        Ui.Restart()
        Ui.Run(Sub()
                   Dim mnuBoard = CType(Main.ToolStripMenuItem1.DropDownItems("ICR0001"), ToolStripMenuItem)
                   mnuBoard.PerformClick()
                   Assert.True(mnuBoard.Checked)
                   Assert.Equal("USB Device : [ICR0001] selected", Main.ToolStripStatusLabel1.Text)
                   Assert.True(Main.LoadConfiToolStripMenuItem.Enabled AndAlso Main.AboutToolStripMenuItem.Enabled)
                   Assert.Equal("ICR0001", ICR_CUS.USBDeviceName)
                   Assert.True(ICR_CUS.SetChannelVoltage(_DAC_SET_CH.MPD, 0))
                   Try
                       IO.File.WriteAllText(sDevices, "")
                       ' With the devices file emptied, the test expects the same DAC write to
                       ' fail.
                       Assert.False(ICR_CUS.SetChannelVoltage(_DAC_SET_CH.MPD, 0))
                   Finally
                       IO.File.WriteAllText(sDevices, sAttached)
                   End Try
               End Sub)
    End Sub

End Class
