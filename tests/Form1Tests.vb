''' <summary>
''' Picks style index 3 and a temporary file, clicks the button, then expects the title "Done" and
''' the registry's TileWallpaper value to be "1".
''' </summary>
Public Class Form1Tests
    <Xunit.Fact>
    Public Sub SetsTiledWallpaper()
        Dim form As New SettingWallpaper.Form1
        form.Show()
        form.StyleBox.SelectedIndex = 3
        form.PathBox.Text = IO.Path.GetTempFileName()
        form.SetButton.PerformClick()
        Xunit.Assert.Equal("Done", form.Text)
        Xunit.Assert.Equal("1", Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Control Panel\Desktop", "TileWallpaper", Nothing))
    End Sub
End Class
