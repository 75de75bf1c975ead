''' <summary>
''' Checks the password gate on engineering mode and the Switch tab it adds, where each check box
''' drives the board switch with its own number.
''' </summary>
Public Class EngineeringTests

    <Fact>
    Public Sub EngineeringMode_WrongPasswordIsRefused_RightOneAddsTheSwitchAndGenerateTabs()
        Ui.LoadPart()
        Dim lstShown = Ui.Run(Sub()
                                  Main.EngineeringToolStripMenuItem.PerformClick()
                                  ' Before a password is accepted, the Switch tab is not among the
                                  ' pages.
                                  Assert.DoesNotContain(Main.TabPage2, Main.TabControl1.TabPages.Cast(Of TabPage)())
                              End Sub,
                              Sub(frm)
                                  Ui.TypePassword("guess")(frm)
                                  Ui.TypePassword("synevik")(frm)
                                  CType(frm, frmPassword).Button1.PerformClick()
                              End Sub)
        ' Three messages are expected: the first entry, then two refusals.
        Assert.Equal(New String() {"Password", "Invalid Password, try again!", "Invalid Password, try again!"}, lstShown)
        Ui.EnterEngineeringMode()
        Ui.Run(Sub()
                   Assert.Contains(Main.TabPage2, Main.TabControl1.TabPages.Cast(Of TabPage)())
                   Assert.Contains(Main.TabPage5, Main.TabControl1.TabPages.Cast(Of TabPage)())
                   ' Entering engineering mode also selects the Switch tab.
                   Assert.Same(Main.TabPage2, Main.TabControl1.SelectedTab)
                   Main.TabControl1.SelectedTab = Main.TabPage3
                   ' The per-PD check boxes on TabPage3 show only in engineering mode.
                   Assert.True(Main.chkPD1.Visible)
                   Assert.Equal("ICR Full Feature", Main.cboTemplateFile.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SwitchTab_SetsEachSwitchFromItsBox()
        Ui.LoadPart()
        Ui.EnterEngineeringMode()
        Assert.Empty(Ui.Run(Sub()
                                Main.CheckBox5.Checked = True
                                Main.CheckBox6.Checked = False
                                ' One click applies every box: CheckBox5 drives switch 5 and
                                ' CheckBox6 drives switch 6.
                                Ui.Click(Main.btnSetAllSwtich)
                                Assert.True(ICR_CUS.Switch(5))
                                Assert.False(ICR_CUS.Switch(6))
                            End Sub))
    End Sub

End Class
