''' <summary>
''' Tests the TIA and gain-control settings of the main window through Ui, reading back what the
''' board holds on DAC channels. WithXYPart derives a temporary part file from the sample
''' configuration by renaming pins, loads it, checks the resulting flags, runs the body on the UI
''' thread and deletes the file afterwards. The empty-box test loads the sample part and inspects
''' the dialogs the set buttons open.
''' </summary>
Public Class TiaTests

    Private Const S_XY_PART As String = "9001(ICR-VCC-XY)"

    ''' <summary>
    ''' Writes a part from the sample with one VCC for I and Q (VCC-X, VCC-Y), SHD-X and SHD-Y and
    ''' one MC, loads it and runs body on it; the file goes again afterwards.
    ''' </summary>
    Private Shared Sub WithXYPart(ByVal body As Action)
        Dim sDir As String = IO.Path.Combine(Application.StartupPath, "ICRConfig")
        Dim sPath As String = IO.Path.Combine(sDir, S_XY_PART & ".ini")
        Dim sText As String = IO.File.ReadAllText(IO.Path.Combine(sDir, S_SAMPLE_PART & ".ini"))
        For Each sPin In {"VCC-XI", "VCC-XQ", "VCC-YI", "VCC-YQ", "MC-Y"}
            sText = sText.Replace("Name=" & sPin & vbCrLf & "MotherBoardPinIdex", "Name=" & If(sPin = "MC-Y", "Future Use", sPin.Substring(0, 5)) & vbCrLf & "MotherBoardPinIdex")
        Next
        IO.File.WriteAllText(sPath, sText)
        Try
            Ui.LoadPart(S_XY_PART)
            Ui.Run(Sub()
                       ' A wrong derivation fails here, before the body runs.
                       Assert.True(tICRFunction.bVCCBothIQ AndAlso tICRFunction.bMCBothXY)
                       Assert.False(tICRFunction.bSHDBothXY)
                   End Sub)
            Ui.Run(body)
        Finally
            ' Clearing the attributes lets Delete remove the file even if it was marked read-only.
            IO.File.SetAttributes(sPath, IO.FileAttributes.Normal)
            IO.File.Delete(sPath)
        End Try
    End Sub

    <Fact>
    Public Sub SetTIAVCC_WithOneVCCForIAndQ_WritesTheXAndYChannels()
        WithXYPart(Sub()
                       Ui.Click(Main.btnAllPDOn)
                       Main.txtTIAV1.Text = "3.1"
                       Main.txtTIAV3.Text = "3.2"
                       Ui.Click(Main.btnSetTIA)
                       Assert.Equal(3.1F, Voltage(2))
                       Assert.Equal(3.2F, Voltage(4))
                   End Sub)
    End Sub

    <Fact>
    Public Sub GetVoltage_WithSHDXAndSHDYButOneMC_RefreshesSHDY()
        WithXYPart(Sub()
                       Main.txtSHDX.Text = "1"
                       Main.txtSHDY.Text = "2"
                       Ui.Click(Main.btnSetGC)
                       ' SHDY is changed after the set, so "2.000" after Get shows the box was
                       ' refreshed from the board.
                       Main.txtSHDY.Text = "3"
                       Ui.Click(Main.btnGetGCVol)
                       Assert.Equal("1.000", Main.txtSHDX.Text)
                       Assert.Equal("2.000", Main.txtSHDY.Text)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SetVoltage_WithAnEmptyBox_ReportsTheErrorInsteadOfThrowing()
        Ui.LoadPart()
        Dim lstShown = Ui.Run(Sub()
                                  Ui.Click(Main.btnAllPDOn)
                                  ' Each pair is a text box and the button that applies it; the
                                  ' box is reset to "0" so the next pair starts from a filled box.
                                  For Each setting In {({Main.txtMCX, Main.btnSetGC}), ({Main.txtTIAV1, Main.btnSetTIA}), ({Main.txtBWC1, Main.btnSetBWC})}
                                      setting(0).Text = ""
                                      Ui.Click(CType(setting(1), Button))
                                      setting(0).Text = "0"
                                  Next
                              End Sub)
        ' Run returns one text per dialog, so three results mean one error dialog per cleared box.
        Assert.Equal(3, lstShown.Count)
        Assert.All(lstShown, Sub(sShown) Assert.StartsWith("System error 13: ", sShown))
    End Sub

End Class
