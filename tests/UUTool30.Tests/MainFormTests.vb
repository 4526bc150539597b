' Tests the main window on the made-up install that Harness builds. Each test runs its body
' through Harness.Run, seeds the registry, shows the App.Forms.MainForm default instance and
' drives its controls. It then checks the registry values, the install's files and the message
' texts the harness recorded while answering boxes. Closing the window and reading
' App.Forms.MainForm again yields a new instance, which is how the tests check what a later start
' restores from the registry. Answers must be queued before the click that opens the box they
' answer.
Imports Microsoft.Win32

''' <summary>M2–M11: the main window's jobs, on a made-up install.</summary>
Public Class MainFormTests
    ''' <summary>
    ''' Gives the instantActionSlot of each race file in a fixed race order, or "-" for a missing
    ''' file, so one string shows the whole slot layout. The untouched twelve-race install gives
    ''' "0,1,2,3,4,5,6,7,8,9,10,11".
    ''' </summary>
    Private Shared Function Slots(ByVal h As Harness) As String
        ' Taking the text after the last "=" works both for the two-line files the harness writes
        ' and for the one-line files some tests write. For "race = kling" CRLF "instantActionSlot
        ' = 1" CRLF it gives "1" once trimmed.
        Return String.Join(",", "fed,kling,rom,cardassian,borg,vulcan,deltaquadrant,section31,terran,gorn,tholian,xindi".Split(","c).
                           Select(Function(r) If(File.Exists(h.Inst & "odf/other/" & r & ".odf"),
                                                 h.Read("odf/other/" & r & ".odf").Split("="c).Last().Trim(), "-")))
    End Function

    <Fact>
    Public Sub InstallsAreAddedRemovedAndTheSelectionRestored()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' An empty Installs list leaves the remove button disabled, which the next
                        ' assertion checks.
                        Registry.SetValue(Harness.Key, "Installs", "")
                        Dim m = App.Forms.MainForm
                        m.Show()
                        Assert.False(m.Button1.Enabled)
                        m.LegBrowFold.SelectedPath = h.Root
                        m.adinbtn.PerformClick()
                        ' Root holds no Legacy.exe, so it is refused. The path shown gets a
                        ' trailing backslash, as stored install paths do.
                        Assert.Equal("Ultimate Universe Mod Not Found in:" & vbCrLf & h.Root & "\", h.Messages.Last())
                        m.LegBrowFold.SelectedPath = h.Root & "/inst"
                        m.adinbtn.PerformClick()
                        ' Inst ends in "/", so the expected stored form is the folder with that
                        ' slash swapped for a backslash.
                        Assert.Equal(h.Inst.TrimEnd("/"c) & "\", h.Reg("Installs"))
                        ' The second install is accepted with only Legacy.exe and the Galaxy ship
                        ' odf present. The "../" puts it beside inst under Root.
                        h.Write("../second/Legacy.exe", "x")
                        h.Write("../second/odf/ships/F_Galaxy_CJ.odf", "x")
                        m.LegBrowFold.SelectedPath = h.Root & "/second"
                        m.adinbtn.PerformClick()
                        ' Installs are stored as one registry string joined by ";", in the order
                        ' they were added.
                        Assert.Equal(h.Root & "/inst\;" & h.Root & "/second\", h.Reg("Installs"))
                        m.AvailableInstalls.SelectedIndex = 1
                        m.Close()
                        ' Closing the window saves the selected index as Selinst. The fresh
                        ' instance below must reselect that item.
                        Assert.Equal("1", h.Reg("Selinst"))
                        m = App.Forms.MainForm
                        m.Show()
                        Assert.Equal(h.Root & "/second\", m.AvailableInstalls.SelectedItem)
                        ' The remove button asks first. "No" keeps both installs, and "Yes"
                        ' removes the selected one, the second.
                        h.Answers.Enqueue("No")
                        m.Button1.PerformClick()
                        Assert.Equal(2, m.AvailableInstalls.Items.Count)
                        h.Answers.Enqueue("Yes")
                        m.Button1.PerformClick()
                        Assert.Equal(h.Root & "/inst\", h.Reg("Installs"))
                        Assert.Equal({h.Root & "/inst\"}, m.AvailableInstalls.Items.Cast(Of String))
                    End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAnInstallShowsItsRacesAndNormalisesTheHud()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' Without gorn.odf the race list drops Gorn (11 items), while Race0 keeps
                        ' all twelve names whatever files exist.
                        File.Delete(h.Inst & "odf/other/gorn.odf")
                        h.Write("ui/hud/hud.uum", "uum")
                        h.Write("ui/hud/hud.zip", "zip")
                        Dim m = App.Forms.MainForm
                        m.Show()
                        Assert.Equal("Valid UU Install Selected", m.Label7.Text)
                        Assert.True(m.Multibox.Enabled And m.OneOnBox.Enabled And m.LaunchBox.Enabled)
                        Assert.DoesNotContain("Gorn", m.racedd.Items.Cast(Of String))
                        Assert.Equal(11, m.racedd.Items.Count)
                        Assert.Equal(12, m.Race0.Items.Count)
                        ' With both hud.uum and hud.zip present, hud.xml takes the uum contents
                        ' and both source files are removed.
                        Assert.Equal("uum", h.Read("ui/hud/hud.xml"))
                        Assert.False(File.Exists(h.Inst & "ui/hud/hud.uum") Or File.Exists(h.Inst & "ui/hud/hud.zip"))
                        Assert.Equal("Federation", m.Label6.Text)
                        ' The four boxes show the races holding slots 0 to 3, read from the files.
                        Assert.Equal({"Federation", "Klingon", "Romulan", "Dominion Alliance"},
                                     {m.Race0.SelectedItem, m.Race1.SelectedItem, m.Race2.SelectedItem, m.Race3.SelectedItem})
                        ' Without Legacy.exe the same registered install reads as invalid on the
                        ' next start, and the launch options are disabled.
                        File.Delete(h.Inst & "Legacy.exe")
                        m.Close()
                        m = App.Forms.MainForm
                        m.Show()
                        Assert.Equal("Invalid UU Install Selected", m.Label7.Text)
                        Assert.False(m.Multibox.Enabled Or m.OneOnBox.Enabled Or m.LaunchBox.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub HudZipBecomesXmlWhenNoUumOrXml()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("ui/hud/hud.zip", "zip")
                        App.Forms.MainForm.Show()
                        ' A lone hud.zip is renamed to hud.xml, leaving it the only file in the
                        ' folder.
                        Assert.Equal({h.Inst & "ui/hud/hud.xml"}, Directory.GetFiles(h.Inst & "ui/hud"))
                        Assert.Equal("zip", h.Read("ui/hud/hud.xml"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub MultiSelectGivesTheChosenRacesSlotsZeroToThree()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' With rdbg on, the window reports each step. That gives 13 messages: the
                        ' new slot list plus one per rewritten file.
                        Registry.SetValue(Harness.Key, "rdbg", "True")
                        Dim m = App.Forms.MainForm
                        m.Show()
                        h.Messages.Clear()
                        m.Race0.SelectedItem = "Section 31"
                        m.Race1.SelectedItem = "Romulan"
                        m.Race2.SelectedItem = "Federation"
                        m.Race3.SelectedItem = "Vulcan"
                        m.Button2.PerformClick()
                        ' The chosen races take slots 0 to 3 in the order of their old slots, not
                        ' box order: fed 0, rom 1, vulcan 2, section31 3. The others keep their
                        ' order from 4 up, so kling moves from 1 to 4.
                        Assert.Equal("0,4,1,5,6,2,7,3,8,9,10,11", Slots(h))
                        Assert.Equal("0, 4, 1, 5, 6, 2, 7, 3, 8, 9, 10, 11", h.Messages(0))
                        Assert.Equal("Writing Ascii kling.odf from 1 to 4", h.Messages(2))
                        Assert.Equal(13, h.Messages.Count)
                        ' The rewritten file keeps the CRLF line layout and is plain ASCII, so its
                        ' bytes are compared exactly.
                        Assert.Equal(Text.Encoding.ASCII.GetBytes("race = kling" & vbCrLf & "instantActionSlot = 4" & vbCrLf),
                                     File.ReadAllBytes(h.Inst & "odf/other/kling.odf"))
                        ' After the write the boxes are reloaded from the files, so they show the
                        ' races sorted by their new slots.
                        Assert.Equal({"Federation", "Romulan", "Vulcan", "Section 31"},
                                     {m.Race0.SelectedItem, m.Race1.SelectedItem, m.Race2.SelectedItem, m.Race3.SelectedItem})
                        m.Race3.SelectedItem = "Romulan"
                        m.Button2.PerformClick()
                        ' Two boxes naming Romulan are refused before any file is written, so the
                        ' slots stay as the last write left them.
                        Assert.Equal("Duplicate Races Selected. Choose Unique Races for Each Box!", h.Messages.Last())
                        Assert.Equal("0,4,1,5,6,2,7,3,8,9,10,11", Slots(h))
                        h.Messages.Clear()
                        ' An empty box is refused with the same duplicate message, and nothing
                        ' else is reported.
                        m.Race3.SelectedIndex = -1
                        m.Button2.PerformClick()
                        Assert.Equal({"Duplicate Races Selected. Choose Unique Races for Each Box!"}, h.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SixRaceInstallRefusesHigherRacesAndRewritesSixFiles()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim m = App.Forms.MainForm
                        m.Show()
                        m.Race0.SelectedItem = "Xindi"
                        m.Button2.PerformClick()
                        ' Xindi's file is missing in a six-race install, so a race past the sixth
                        ' is refused and all six files stay unchanged.
                        Assert.Equal("You have selected a Race higher than 6 for a 6 Race UU Install.  Please select again.", h.Messages.Last())
                        Assert.Equal("0,1,2,3,4,5,-,-,-,-,-,-", Slots(h))
                        m.Race0.SelectedItem = "Vulcan"
                        m.Button2.PerformClick()
                        ' Race0 is Vulcan and the other boxes keep Klingon, Romulan and Dominion
                        ' Alliance (cardassian). Sorted by old slot these become kling 0, rom 1,
                        ' cardassian 2, vulcan 3, then fed 4 and borg 5.
                        Assert.Equal("4,0,1,2,5,3,-,-,-,-,-,-", Slots(h))
                    End Sub, races:=6)
    End Sub

    <Fact>
    Public Sub OneOnOneSwapsTheRaceWithRaceZeroAndDefaultsRestoreEveryRace()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim m = App.Forms.MainForm
                        m.Show()
                        m.racedd.SelectedItem = "Borg"
                        ' One-on-one only swaps two files: borg takes slot 0 and fed takes borg's
                        ' old slot 4.
                        m.Button4.PerformClick()
                        Assert.Equal("4,1,2,3,0,5,6,7,8,9,10,11", Slots(h))
                        Assert.Equal("Borg", m.Label6.Text)
                        m.Button5.PerformClick()
                        Assert.Equal("0,1,2,3,4,5,6,7,8,9,10,11", Slots(h))
                        m.Button4.PerformClick()
                        ' Button4 swaps Borg in again, so Default2 is checked against a changed
                        ' layout, as Button5 was.
                        m.Default2.PerformClick()
                        Assert.Equal("0,1,2,3,4,5,6,7,8,9,10,11", Slots(h))
                        Assert.Equal("Federation", m.Label6.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub RaceShownIsTheLowestRaceHoldingTheSlotItself()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' Two files claim slot 0. Borg, first in race order, is shown and not
                        ' Gorn, while fed's slot 10 is ignored for slot 0.
                        h.Write("odf/other/borg.odf", "instantActionSlot = 0")
                        h.Write("odf/other/fed.odf", "instantActionSlot = 10")
                        h.Write("odf/other/gorn.odf", "instantActionSlot = 0")
                        App.Forms.MainForm.Show()
                        Assert.Equal("Borg", App.Forms.MainForm.Label6.Text)
                        Assert.Equal("Klingon", App.Forms.MainForm.Race1.SelectedItem)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EngageStartsTheGameInTheInstallFolder()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' The second executable is used only when Leg10c is checked.
                        File.Copy(h.Inst & "Legacy.exe", h.Inst & "Legacy1.exe")
                        ' The registry holds the install in its backslash-ended form, which shows
                        ' in the launched path below.
                        Registry.SetValue(Harness.Key, "Installs", h.Root & "/inst\")
                        Dim m = App.Forms.MainForm
                        m.Show()
                        m.LLegBtn.PerformClick()
                        ' Launching leaves the tool's own working folder at Root.
                        Assert.Equal(Environment.CurrentDirectory, h.Root)
                        ' The launched program logs its command line and working folder, split by
                        ' " | ", into launch.log there. Launches polls for it for up to ten
                        ' seconds.
                        Assert.Contains(h.Root & "/inst\\Legacy.exe | " & h.Root & "/inst", h.Launches(h.Inst))
                        ' The log is removed so the next Launches call waits for the second launch
                        ' and not this one.
                        File.Delete(h.Inst & "launch.log")
                        m.Leg10c.Checked = True
                        m.LLegBtn.PerformClick()
                        Assert.Contains(h.Root & "/inst\\Legacy1.exe | ", h.Launches(h.Inst))
                    End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickingAnInstallOpensItInExplorer()
        Harness.Run(Sub(h)
                        h.Seed()
                        App.Forms.MainForm.Show()
                        Harness.DoubleClick(App.Forms.MainForm.AvailableInstalls)
                        ' Explorer is started by its Windows path from PATH with the install as
                        ' argument. It runs in the install folder without the trailing slash, and
                        ' the tool's folder stays Root.
                        Assert.Contains("c:\windows\explorer.exe " & h.Inst & " | " & h.Inst.TrimEnd("/"c) & vbLf, h.Launches(h.Root & "/c:/windows"))
                        Assert.Equal(h.Root, Environment.CurrentDirectory)
                    End Sub)
    End Sub

    <Fact>
    Public Sub MenusOpenHelpOnTheirPagesAndTheAboutBox()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim m = App.Forms.MainForm
                        m.Show()
                        m.MapdataToolStripMenuItem.PerformClick()
                        Dim hp = App.Forms.Help
                        Assert.True(hp.Visible)
                        Assert.Equal(0, hp.TabControl1.SelectedIndex)
                        Assert.Equal({"Alpha Map", "Beta Map"}, hp.MLBox1.Items.Cast(Of String))
                        hp.MLBox1.SelectedItem = "Alpha Map"
                        ' Opening the catalogue with FileShare.None throws if the Help window
                        ' still holds it open, so this checks the file was released.
                        File.Open(h.Inst & "Readmes/UUMaps.csv", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
                        ' The quoted description keeps its comma, so the CSV fields are split with
                        ' quotes honoured. Hero, Filename, Image and CPs are not shown here.
                        Assert.Equal({"Alpha Map", "Large", "4", "8", "2", "1", "Low", "Deathmatch", "Ann", "2276", "First, best map", "10"},
                                     {hp.mname.Text, hp.msize.Text, hp.mplay.Text, hp.maship.Text, hp.masta.Text, hp.mneb.Text,
                                      hp.mlag.Text, hp.mtype.Text, hp.mauth.Text, hp.EMDate.Text, hp.MDesc.Text, hp.EMNShips.Text})
                        m.UUReadmesToolStripMenuItem1.PerformClick()
                        File.Open(h.Inst & "Readmes/UUMaps.csv", FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
                        Assert.Equal(1, hp.TabControl1.SelectedIndex)
                        m.UUControlsToolStripMenuItem.PerformClick()
                        Assert.Equal(2, hp.TabControl1.SelectedIndex)
                        m.UUToolHelpToolStripMenuItem.PerformClick()
                        ' Tool help lands on page 4, not 3.
                        Assert.Equal(4, hp.TabControl1.SelectedIndex)
                        Assert.StartsWith("UUTool Help", hp.HelpBox.Text)
                        m.AboutToolStripMenuItem1.PerformClick()
                        Dim about = App.Forms.AboutBox1
                        Assert.Equal("Version 3.0.1.0x", about.LabelVersion.Text)
                        about.OKButton.PerformClick()
                        Assert.True(about.IsDisposed)
                        m.ExitToolStripMenuItem2.PerformClick()
                        ' Exit disposes the window. Button7 is checked on a new instance because
                        ' the old one is gone.
                        Assert.True(m.IsDisposed)
                        m = App.Forms.MainForm
                        m.Show()
                        m.Button7.PerformClick()
                        Assert.True(m.IsDisposed)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EditorButtonAndMenuItemOpenTheEditor()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim m = App.Forms.MainForm
                        m.Show()
                        ' The editor button is made visible first so the click is checked as a
                        ' user would make it.
                        m.EditBtn.Visible = True
                        m.EditBtn.PerformClick()
                        Assert.True(App.Forms.MDbase.Visible)
                        App.Forms.MDbase.Close()
                        m.TeamEditorFormToolStripMenuItem.PerformClick()
                        Assert.True(App.Forms.MDbase.Visible)
                        Assert.Empty(h.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub ChatRoomBackButtonReturnsToTheChatPage()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim m = App.Forms.MainForm
                        m.Show()
                        ' Harness.Click first brings Button6's tab pages to the front. The
                        ' assertion then checks which page its handler leaves selected.
                        Harness.Click(m.Button6)
                        Assert.Same(m.TabPage2, m.TabControl1.SelectedTab)
                        Assert.Empty(h.Messages)
                    End Sub)
    End Sub
End Class
