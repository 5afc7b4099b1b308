Imports System.IO
Imports System.Reflection
Imports ObbeLia

Public Class MainWindowTests
    <Fact>
    Public Sub Start_shows_splash_then_main_window_in_configured_language()
        UI.Run(Sub()
                   ' Config "2" selects German before start.
                   File.WriteAllText("config", "2")
                   Dim main = Program.Start()
                   ' A separate application object runs the two protected create methods through
                   ' reflection. Its MainForm must be the same instance Start returned, and its
                   ' splash screen must have a background image.
                   Dim app As New Global.ObbeLia.My.MyApplication()
                   For Each name In {"OnCreateSplashScreen", "OnCreateMainForm"}
                       GetType(Global.ObbeLia.My.MyApplication).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
                   Next
                   Dim made = Function(name As String) CType(GetType(Global.ObbeLia.My.MyApplication).GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(app), Form)
                   Assert.NotNull(made("SplashScreen").BackgroundImage)
                   Assert.Same(made("MainForm"), main)
                   Assert.Equal("Kanal w" & ChrW(228) & "hlen", main.Label8.Text)
                   Assert.Equal("MITTEL", main.Label_AVG.Text)
                   ' Before any sensor is paired, recording and the graph type are disabled, while
                   ' Settings and Bluetooth are enabled.
                   Assert.False(main.ButtonRecord.Enabled)
                   Assert.False(main.ComboBoxGraph.Enabled)
                   Assert.True(main.ButtonSettings.Enabled)
                   Assert.True(main.ButtonBluetooth.Enabled)
                   Assert.True(main.Meterdb.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Start_without_config_says_so_and_still_connects_the_sensors()
        UI.Run(Sub()
                   ' Without config, a message names the file and English is used, yet the sensor
                   ' still connects.
                   File.Delete("config")
                   UI.Answer("OK")
                   Dim main = Program.StartPaired(1)
                   Assert.Contains("config", UI.Shown.Single())
                   Assert.True(main.LedCh1.Value)
                   Assert.Equal("Choose Channel", main.Label8.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub LP_View_swaps_wide_and_compact_layouts()
        UI.Run(Sub()
                   Dim main = Program.Start()
                   ' The wide layout is 1363 wide. LP View swaps to 692 by 860 with the graph
                   ' panel at 510, and a second click goes back to 1363 by 555.
                   Assert.Equal(1363, main.Width)
                   main.ButtonLPView.PerformClick()
                   Assert.Equal(New System.Drawing.Size(692, 860), main.Size)
                   Assert.Equal(510, main.PanelGraph.Top)
                   main.ButtonLPView.PerformClick()
                   Assert.Equal(New System.Drawing.Size(1363, 555), main.Size)
               End Sub)
    End Sub
End Class
