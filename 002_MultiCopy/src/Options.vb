Imports Microsoft.Win32

''' <summary>
''' Shows the settings that Main_Load and TStart read, under the key Setup writes. OK stores them
''' as strings, as Setup does, and hands them to Main's Reg* fields; Enable counts from the next
''' start, as Main_Load is where it is read.
''' </summary>
Public Class Options
    Private Reg As RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("Software\DalmeNex Co.\Multi Copy", True)

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The defaults are Main_Load's and TStart's.
        CBMinimize.Checked = CBool(Reg.GetValue("Minimize", True))
        CBEnable.Checked = CBool(Reg.GetValue("Enable", False))
        CBCheckUpdate.Checked = CBool(Reg.GetValue("CheckUpdate", False))
        CBMinClose.Checked = CBool(Reg.GetValue("MinClose", True))
        CBOnTop.Checked = CBool(Reg.GetValue("OnTop", False))
        CBOpacity.Checked = CBool(Reg.GetValue("Opacity", False))
        NOpacity.Value = CInt(Reg.GetValue("OpacityValue", "100"))
        ' Linefeeds "0" keeps, "1" splits, "2" asks: the list's order.
        CBLinefeeds.SelectedIndex = CInt(Reg.GetValue("Linefeeds", "0"))
    End Sub

    Private Sub BOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOK.Click
        Reg.SetValue("Minimize", CBMinimize.Checked.ToString)
        Reg.SetValue("Enable", CBEnable.Checked.ToString)
        Reg.SetValue("CheckUpdate", CBCheckUpdate.Checked.ToString)
        Reg.SetValue("MinClose", CBMinClose.Checked.ToString)
        Reg.SetValue("OnTop", CBOnTop.Checked.ToString)
        Reg.SetValue("Opacity", CBOpacity.Checked.ToString)
        Reg.SetValue("OpacityValue", NOpacity.Value.ToString)
        Reg.SetValue("Linefeeds", CBLinefeeds.SelectedIndex.ToString)
        With My.Forms.Main
            .RegMinimize = CBMinimize.Checked
            .RegUpdate = CBCheckUpdate.Checked
            .RegMinClose = CBMinClose.Checked
            .RegTopMost = CBOnTop.Checked
            .RegOpacity = CBOpacity.Checked
            .RegOpacityValue = NOpacity.Value.ToString
            .RegLinefeeds = CBLinefeeds.SelectedIndex.ToString
            .TopMost = .RegTopMost
            If .RegOpacity = True Then .Opacity = CInt(.RegOpacityValue) / 100 Else .Opacity = 100
        End With
    End Sub
End Class
