''' <summary>
''' Covers main-window behaviour that needs no dialog flow: the About firmware label, the MCX
''' threshold that swaps the X gain-control boxes, block-diagram links, key filtering in voltage
''' boxes and the colours on the power tab.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub About_ShowsTheBoardsFirmwareVersion()
        Ui.LoadPart()
        Dim sFirmware As String = Nothing
        Ui.Run(Sub() Main.AboutToolStripMenuItem.PerformClick(),
               Sub(frm)
                   sFirmware = CType(frm, frmAbout).LabelFWVer.Text
                   frm.Close()
               End Sub)
        ' The stub reports "1.00", and the About form prefixes it with "V".
        Assert.Equal("Firmware Ver. of Mother Board: V1.00", sFirmware)
    End Sub

    <Fact>
    Public Sub MCX_Above1Point5V_SwitchesTheXGCBoxesToReadBack()
        Ui.LoadPart()
        Ui.Run(Sub()
                   ' 2 V is above the 1.5 V threshold, so the X gain boxes become read-back only;
                   ' 1 V turns them back into set boxes.
                   Main.txtMCX.Text = "2"
                   Assert.False(Main.txtVGCXI.Enabled OrElse Main.txtVGCXQ.Enabled)
                   Assert.True(Main.txtGetVGCXI.Enabled AndAlso Main.txtVOAXI.Enabled AndAlso Main.btnGetGC.Enabled)
                   Main.txtMCX.Text = "1"
                   Assert.True(Main.txtVGCXI.Enabled)
                   Assert.False(Main.txtGetVGCXI.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub BlockDiagramLink_JumpsToItsTab()
        Ui.LoadPart()
        Ui.Run(Sub()
                   Ui.Raise(Main.linklblTMON, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Main.linklblTMON.Links(0)))
                   Assert.Same(Main.TabPage3, Main.TabControl1.SelectedTab)
               End Sub)
    End Sub

    <Fact>
    Public Sub VoltageBox_RefusesALetterAndASecondPoint()
        Ui.Run(Sub()
                   Dim e As New KeyPressEventArgs("a"c)
                   Ui.Raise(Main.txtPDBias1, "OnKeyPress", e)
                   ' Setting KeyChar to Chr(0) swallows the key; the second point is refused
                   ' because "1.5" already has one.
                   Assert.Equal(Chr(0), e.KeyChar)
                   Main.txtMCX.Text = "1.5"
                   e = New KeyPressEventArgs("."c)
                   Ui.Raise(Main.txtMCX, "OnKeyPress", e)
                   Assert.Equal(Chr(0), e.KeyChar)
               End Sub)
    End Sub

    <Fact>
    Public Sub PowerTab_AfterAllICRPowerOn_ColoursTheOnStepsGreen()
        Ui.LoadPart()
        Dim lstShown = Ui.Run(Sub() Ui.Click(Main.btnPowerOn))
        ' One message gives the PD bias of 4.7 V and the TIA VCC of 3.3 V.
        Assert.Equal(New String() {"All ICR Power On Done." & vbCrLf & "All PD Bias Voltage: 4.7 V" & vbCrLf & "All TIA VCC Voltage: 3.3 V"}, lstShown)
        Ui.Run(Sub()
                   ' Greyed first so that the Lime checks below prove the tab click recoloured the
                   ' button.
                   Main.btnPDPowerOn.BackColor = Color.Silver
                   Main.TabControl1.SelectedTab = Main.TabPage6
                   Ui.Raise(Main.TabControl1, "OnClick", EventArgs.Empty)
                   Assert.Equal(Color.Lime, Main.btnPDPowerOn.BackColor)
                   Assert.Equal(Color.Lime, Main.btnTIAVCCForOn.BackColor)
                   ' The TIA VCC box reads back the 3.3 V set by power-on.
                   Assert.Equal("3.300", Main.txtTIAV4.Text)
               End Sub)
    End Sub

End Class
