''' <summary>
''' Checks that FormInfoKeeper restores a form's bounds from its own named section of an .ini file
''' and holds settings until they are written. It also checks that closing saves bounds, settings
''' and window state while leaving other sections alone.
''' </summary>
Public Class FormInfoKeeperTests

    <Fact>
    Public Sub RestoresBoundsAndSavesThemWithSettingsOnClose()
        Dim ini As String = Path.Combine(NewWorkDir(), "OBNORO.ini")
        WriteLines(ini, "[Other]", "Top=1", "[Keeper]", "Top=40", "Left=30", "Height=300", "Width=400")
        Dim f As New Form With {.Name = "Keeper"}
        Dim keeper As New FormInfoKeeper(f, ini, f.Name)
        Assert.Equal(New Rectangle(30, 40, 400, 300), f.Bounds)

        keeper.PutSetting("Mode", "1")
        keeper.PutSetting("Mode", "2")
        ' PutSetting only stages a value, and the last one wins; GetSetting returns the default
        ' until WriteSetting runs.
        Assert.Equal("none", keeper.GetSetting("Mode", "none"))
        keeper.WriteSetting()
        Assert.Equal("2", keeper.GetSetting("Mode"))

        f.Show()
        f.Location = New Point(60, 50)
        f.Size = New Size(420, 310)
        f.Close()
        Dim lines As String() = File.ReadAllLines(ini)
        Assert.Equal({"[Other]", "Top=1", "[Keeper]", "Top=50", "Left=60", "Height=310", "Width=420", "Mode=2", "WindowState=0"}, lines)

        Dim g As New Form With {.Name = "Keeper"}
        Dim restored As New FormInfoKeeper(g, ini, g.Name)
        g.WindowState = FormWindowState.Maximized
        g.Width = 500
        CloseForm(g)
        ' While maximized, the saved bounds stay at the last normal 310 by 420 rather than taking
        ' the new width; WindowState is saved as 2.
        Assert.Equal({"Height=310", "Width=420", "Mode=2", "WindowState=2"}, File.ReadAllLines(ini).Skip(5).ToArray())
    End Sub

End Class
