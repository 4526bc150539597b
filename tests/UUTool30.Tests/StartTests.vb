' The splash screen checks the stored values: on an empty key it writes defaults, shows one
' message and sets the name and race list, and the main window's title then carries the version.
' With seeded values it leaves changed entries alone, unless the stored race list differs, which
' resets Multilist with one message.
Imports Microsoft.Win32

''' <summary>M1: the splash screen, the first run's defaults and the main window's title.</summary>
Public Class StartTests
    <Fact>
    Public Sub FirstRunWritesDefaultsThenTitlesMainWindow()
        Harness.Run(Sub(h)
                        ' No Seed here, so the key starts empty, as on a first run.
                        Dim splash = App.Forms.SplashScreen1
                        splash.Show()
                        Assert.Equal("Version : 3.0.1.0x", splash.Version.Text)
                        Assert.Equal("Copyright © 2026 UUTool30 developers", splash.Copyright.Text)
                        Assert.Equal({"Setting / Resetting UUTool Registry Entries"}, h.Messages)
                        Assert.Equal("Syterex's UUTools 3.01x", h.Reg("Name"))
                        Assert.Equal("fed,kling,rom,cardassian,borg,vulcan,deltaquadrant,section31,terran,gorn,tholian,xindi", h.Reg("Raceo6"))
                        splash.Close()
                        App.Forms.MainForm.Show()
                        Assert.Equal("UUTools 3.0.1.0x", App.Forms.MainForm.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SplashKeepsStoredValuesUnlessRaceListsDiffer()
        Harness.Run(Sub(h)
                        h.Seed()
                        Registry.SetValue(Harness.Key, "Multilist", "Mine")
                        App.Forms.SplashScreen1.Show()
                        ' Matching stored values produce no message and leave Multilist as "Mine".
                        Assert.Empty(h.Messages)
                        Assert.Equal("Mine", h.Reg("Multilist"))
                        App.Forms.SplashScreen1.Close()
                        ' A shorter race list no longer matches, so showing the splash resets
                        ' Multilist to its default.
                        Registry.SetValue(Harness.Key, "Raceo6", "fed,kling")
                        App.Forms.SplashScreen1.Show()
                        Assert.Single(h.Messages)
                        Assert.Equal("Deathmatch,Coopwave,Conquest", h.Reg("Multilist"))
                    End Sub)
    End Sub
End Class
