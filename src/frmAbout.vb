''' <summary>
''' Fills two labels on load, one with the FWVer firmware value and one with the utility's version,
''' and closes when OK is clicked.
''' </summary>
Public Class frmAbout
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

    Private Sub frmAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelFWVer.Text = "Firmware Ver. of Mother Board: V" + FWVer
        LabelSWVer.Text = "BravoRo ICR CUS Identifier Utility" + " V" + My.Application.Info.Version.Major.ToString() + "." + My.Application.Info.Version.Minor.ToString() + "." + My.Application.Info.Version.Revision.ToString()
    End Sub
End Class
