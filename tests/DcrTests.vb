Public Class DcrTests

    Private Shared Sub SetPDBias(ByVal sBias As String)
        ' All eight boxes get the same text, then one click sets them together.
        For Each txtBias In {Main.txtPDBias1, Main.txtPDBias2, Main.txtPDBias3, Main.txtPDBias4, Main.txtPDBias5, Main.txtPDBias6, Main.txtPDBias7, Main.txtPDBias8}
            txtBias.Text = sBias
        Next
        Ui.Click(Main.btnSetPDBias)
    End Sub

    <Fact>
    Public Sub PDBias_IsSetOnChannels8To15_ReadBack_AndGivesThe8PDCurrents_CutTo0VOver200mA()
        Ui.LoadPart()
        Assert.Empty(Ui.Run(Sub()
                                SetPDBias("5")
                                Assert.Equal(5.0F, Voltage(_DAC_SET_CH.VPD_XIA))
                                Assert.Equal(5.0F, Voltage(_DAC_SET_CH.VPD_YQD))
                                Main.txtPDBias8.Text = ""
                                Ui.Click(Main.btnGetPDBias)
                                Assert.Equal("5.000", Main.txtPDBias8.Text)
                                Ui.Click(Main.btnGet8PD)
                                ' 5 V across the photodiode's 10 MOhm.
                                Assert.Equal("0.5000000", Main.txtPD1.Text)
                                Assert.Equal("0.5000000", Main.txtPD8.Text)
                            End Sub))
        ' All ICR Power On sets the PD bias to 4.7 V and turns TIA VCC on.
        Ui.Run(Sub() Ui.Click(Main.btnPowerOn))
        ' 4.7 V across a shorted photodiode's 10 Ohm is 470 mA; TIA VCC is still on.
        ICR_CUS.PDLoad = 10
        Try
            Assert.Equal(New String() {"Error! Current more than 200 mA , set voltage to 0 V ."}, Ui.Run(Sub() Ui.Click(Main.btnGet8PD)))
        Finally
            ' Restored even if the assert fails, because ICR_CUS outlives this test and a 10 Ohm
            ' load would trip later PD readings.
            ICR_CUS.PDLoad = 10000000.0F
        End Try
        ' The overcurrent drops every PD channel, from XI-A to YQ-D, to 0 V.
        Assert.Equal(0F, Voltage(_DAC_SET_CH.VPD_XIA))
        Assert.Equal(0F, Voltage(_DAC_SET_CH.VPD_YQD))
    End Sub

    <Fact>
    Public Sub PDBias_RefusesTextAbove5Point5AndBelow4Point7WhileTIAVCCIsOn()
        Ui.LoadPart()
        Assert.Equal(New String() {"Error! abc  is not number"}, Ui.Run(Sub() SetPDBias("abc")))
        ' Text is checked before range: "abc" is not a number, and 5.6 is above the 5.5 V limit.
        Assert.Equal(New String() {"Error! Can't set more than 5.5 V , please check it."}, Ui.Run(Sub() SetPDBias("5.6")))
        Ui.Run(Sub() Ui.Click(Main.btnPowerOn))
        ' While TIA VCC is on, 4 V is below the 4.7 V floor and is refused.
        Assert.Equal(New String() {"Please turn All TIA VCC off firstly."},
                     Ui.Run(Sub()
                                SetPDBias("4")
                                ' The boxes go back to the bias they held before All PD Bias Off.
                                Assert.Equal(4.7F, Voltage(_DAC_SET_CH.VPD_XIA))
                            End Sub))
    End Sub

    <Fact>
    Public Sub MPD_IsSetAndItsCurrentRead_NotAbove7V()
        Ui.LoadPart()
        Assert.Empty(Ui.Run(Sub()
                                Main.txtSetMPD.Text = "4.7"
                                Ui.Click(Main.btnSetMPDBias)
                                ' The stub returns 4.7 × 1e10 / 1e7 = 4700 in 0.1 nA, which the
                                ' box shows as 470.000 nA.
                                Assert.Equal(4.7F, Voltage(_DAC_SET_CH.MPD))
                                Ui.Click(Main.btnGetMPD)
                                ' 4.7 V across the MPD's 10 MOhm, in nA.
                                Assert.Equal("470.000", Main.txtGetMPD.Text)
                            End Sub))
        Assert.Equal(New String() {"Error! Can't set more than 7 V , please check it."},
                     Ui.Run(Sub()
                                Main.txtSetMPD.Text = "7.5"
                                Ui.Click(Main.btnSetMPDBias)
                                ' A refused value leaves the channel at its previous 4.7 V.
                                Assert.Equal(4.7F, Voltage(_DAC_SET_CH.MPD))
                            End Sub))
    End Sub

    <Fact>
    Public Sub TMON_CurrentFollowsItsVoltage()
        Ui.LoadPart()
        Assert.Empty(Ui.Run(Sub()
                                Main.txtSetTMon.Text = "3"
                                Ui.Click(Main.btnSetTMon)
                                Ui.Click(Main.btnGetTMon)
                                ' 3 V across the thermistor's 10 kOhm, in uA.
                                Assert.Equal("300.000", Main.txtGetTMon.Text)
                            End Sub))
    End Sub

End Class
