Namespace SettingWallpaper
    Public Class Form1
        Inherits Form

        Public PathBox As New TextBox
        Public StyleBox As New ComboBox
        Public WithEvents SetButton As New Button

        Public Sub New()
            StyleBox.DropDownStyle = ComboBoxStyle.DropDownList
            StyleBox.DataSource = [Enum].GetNames(GetType(NativeMethods.Style))
            SetButton.Text = "Set wallpaper"
            ' Top-docked controls stack in the reverse of the order they are added, so PathBox
            ' ends up uppermost and SetButton lowest.
            For Each c As Control In New Control() {SetButton, StyleBox, PathBox}
                c.Dock = DockStyle.Top
                Controls.Add(c)
            Next
        End Sub

        Private Sub SetButton_Click(sender As Object, e As EventArgs) Handles SetButton.Click
            Dim key = "HKEY_CURRENT_USER\Control Panel\Desktop"
            Dim i = StyleBox.SelectedIndex
            ' The registry values are written before the system call so that it applies them;
            ' index 0 writes "10", and an index of -1 or above 4 throws.
            My.Computer.Registry.SetValue(key, "WallpaperStyle", {"10", "6", "2", "0", "0"}(i))
            My.Computer.Registry.SetValue(key, "TileWallpaper", If(i = NativeMethods.Style.Tile, "1", "0"))
            ' The title reports the outcome: a nonzero return from the call shows "Done", and zero
            ' shows "Failed".
            Text = If(NativeMethods.SystemParametersInfo(20, 0, PathBox.Text, 3) <> 0, "Done", "Failed")
        End Sub
    End Class
End Namespace
