' Each test runs inside Harness.Run, which passes a harness whose Seed, Write, Read, Reg, Inst and
' Messages prepare and inspect a game folder, the registry key and the messages shown. The tests
' check the reset of stored install values, in-place replacement versus appending of catalogue
' rows, the codes uucheck returns for different folders, the map list's stop at a short row, and,
' by driving the built program under mono with xdotool, that closing the editor opened by /team
' /edit ends the process.
Imports Microsoft.Win32

''' <summary>C1, M10 and the rules the jobs rest on.</summary>
Public Class RuleTests
    <Fact>
    Public Sub CallsWithoutAScreenResetInstallsAndReplaceOrAppendCatalogueRows()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' EdSelinst is set to 3 first so that its reset to "0" can be seen.
                        Registry.SetValue(Harness.Key, "EdSelinst", 3)
                        ireset()
                        Assert.Equal({"", "", "0", "0"}, {h.Reg("Installs"), h.Reg("InstallsEditor"), h.Reg("Selinst"), h.Reg("EdSelinst")})
                        Dim renewed = "Alpha Map,New,,,,,,,,,alpha.sol,,,,,Deathmatch"
                        ' The row names alpha.sol, which the seeded catalogue already holds, so it
                        ' must replace that row in place and keep Beta Map right after it.
                        ReuseCode.mline(renewed, "alpha.sol", h.Inst)
                        ' gamma.sol has no row yet, so this row goes on the end and the last
                        ' message reports a new record.
                        ReuseCode.mline("Gamma Map,Added", "gamma.sol", h.Inst)
                        Dim csv = h.Read("Readmes/UUMaps.csv")
                        Assert.Contains(vbCrLf & renewed & vbCrLf & "Beta Map,", csv)
                        Assert.EndsWith(vbCrLf & "Gamma Map,Added" & vbCrLf, csv)
                        Assert.DoesNotContain("best map", csv)
                        Assert.Equal("Adding as New Record", h.Messages.Last())
                        ' Opening with FileShare.None fails if any handle on the catalogue is
                        ' still open, so this proves the earlier writes released the file.
                        File.Open(h.Inst & "Readmes/UUMaps.csv", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
                        Registry.SetValue(Harness.Key, "InstallsEditor", h.Inst)
                        Dim d = App.Forms.MDbase
                        d.Show()
                        d.MLBox1.SelectedItem = "Alpha Map"
                        ' The quoted field holds a comma, so the row has more raw commas than
                        ' fields.
                        h.Write("Readmes/UUMaps.csv", "Alpha Map,Large,4,8,2,1,Low,fed_hero.odf,Ann,""Good, map"",alpha.sol,2276,alpha,10,500,Deathmatch" & vbCrLf)
                        ' With Alpha Map selected, the form's mline replaces that map's row,
                        ' leaving the file as the single new line.
                        d.mline(h.Inst & "Readmes/UUMaps.csv", "Alpha,Replaced")
                        Assert.Equal("Alpha,Replaced" & vbCrLf, h.Read("Readmes/UUMaps.csv"))
                        h.Write("other.csv", "x,1,2,3,4,5,6,7,8,9,x.sol" & vbCrLf)
                        ' other.csv has no row for the selected map, so the line is appended after
                        ' the existing one.
                        d.mline(h.Inst & "other.csv", "Alpha,Appended")
                        Assert.Equal("x,1,2,3,4,5,6,7,8,9,x.sol" & vbCrLf & "Alpha,Appended" & vbCrLf, h.Read("other.csv"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub InstallCheckTellsGameFoldersApart()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' The seeded folder gives 2, a second Legacy exe gives 1, and a missing
                        ' ship odf gives 3, all without messages.
                        Assert.Equal(2, uucheck(h.Inst))
                        File.Copy(h.Inst & "Legacy.exe", h.Inst & "Legacy1.exe")
                        Assert.Equal(1, uucheck(h.Inst))
                        File.Delete(h.Inst & "odf/ships/F_Galaxy_CJ.odf")
                        Assert.Equal(3, uucheck(h.Inst))
                        Assert.Empty(h.Messages)
                        App.Forms.MainForm.AvailableInstalls.Items.Add(h.Inst)
                        App.Forms.MainForm.AvailableInstalls.SelectedIndex = 0
                        ' Passing "1" works from the selected entry in AvailableInstalls and gives
                        ' 3, with exactly one message.
                        Assert.Equal(3, uucheck("1"))
                        Assert.Equal({"No Change Made Invalid Folder/File Selected"}, h.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MapListStopsAtAShortRow()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("Readmes/UUMaps.csv", "Alpha Map,Large,4,8,2,1,Low,,Ann,A,alpha.sol,2276,,10,,Deathmatch" & vbCrLf &
                                "Short,Row" & vbCrLf &
                                "Beta Map,Small,2,4,0,0,Low,,Bob,B,beta.sol,2400,,6,,Campaign" & vbCrLf)
                        App.Forms.MDbase.Show()
                        ' Listing stops at the two-field row, so Beta Map, which comes after it,
                        ' is never added.
                        Assert.Equal({"Alpha Map"}, App.Forms.MDbase.MLBox1.Items.Cast(Of String))
                        Assert.StartsWith("Selected UUMaps.csv Data file Exists but is Invaild or Corrupt.", h.Messages.Last())
                    End Sub)
    End Sub

    Private Shared Function Xdo(ByVal args As String) As String
        ' Output is read to the end before waiting, so a full output pipe cannot block the exit.
        Dim run = Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim output = run.StandardOutput.ReadToEnd().Trim()
        run.WaitForExit()
        Return output
    End Function

    <Fact>
    Public Sub TeamEditSwitchesOpenTheEditorAtOnceAndItsCloseEndsTheProgram()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' Flushing writes the seeded values out so the separate process started
                        ' next reads them.
                        Registry.CurrentUser.OpenSubKey("Software\PelvoTor", True).Flush()
                        Dim game = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UUTool30.exe") & """ /team /edit") With {.UseShellExecute = False})
                        Try
                            Dim found = ""
                            ' Polls up to 150 times at 200 ms, about 30 seconds, for the editor
                            ' window's title.
                            For i = 1 To 150
                                found = Xdo("search --name ""UUTools Edit / Generation Form 3.0.1.0x""")
                                If found <> "" Then Exit For
                                Threading.Thread.Sleep(200)
                            Next
                            Assert.NotEqual("", found)
                            Assert.False(game.HasExited)
                            ' The Close button lies at 722 of the form's 770 units across; Mono scales the form.
                            Dim width = CInt(Xdo("getwindowgeometry --shell " & found).Split(CChar(vbLf)).First(Function(l) l.StartsWith("WIDTH=")).Substring(6))
                            ' A window 1540 wide gives 1540 * 722 \ 770 = 1444 across, 16 down.
                            Xdo("windowraise " & found & " mousemove --window " & found & " " & (width * 722 \ 770) & " 16 click 1")
                            Assert.True(game.WaitForExit(20000))
                        Finally
                            ' A failed wait must not leave the launched program running.
                            If Not game.HasExited Then game.Kill()
                        End Try
                    End Sub)
    End Sub
End Class
