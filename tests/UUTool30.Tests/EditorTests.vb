' Drives the MDbase editor form through each of its tabs against a made-up install folder,
' catalogue CSV and registry key, with each test running inside Harness.Run. A test seeds files
' and registry values first, then shows the form, sets control texts or clicks buttons, and
' asserts on control contents, stored registry values, written files and collected messages. Each
' test queues an answer just before the click that is expected to use it, so the order of queueing
' must match the order of clicks. Launch checks read the launch.log lines that the launched
' programs append, in the form "command line | working folder".
Imports Microsoft.Win32

''' <summary>E1–E14: the editor's jobs (MDbase), on a made-up install and catalogue.</summary>
Public Class EditorTests
    ''' <summary>
    ''' Sixteen-column catalogue header, placed first whenever a test rewrites UUMaps.csv, so that
    ''' rows line up with it: field 11 is Filename and field 16 is Type. A seventeenth field, when
    ''' present, holds the race.
    ''' </summary>
    Private Const Head As String = "Map Name,Size,Players,AI Ships,Stations,Nebulas,Lag,Hero,Author,Description,Filename,Date,Image,Ships,CPs,Type"

    ''' <summary>
    ''' Reads the Items of a list box or combo box late-bound and turns each entry into a string
    ''' with CStr, so the result compares directly with string arrays; an empty box gives an empty
    ''' array.
    ''' </summary>
    Private Shared Function Items(ByVal box As Object) As String()
        Return CType(box.Items, IEnumerable).Cast(Of Object).Select(Function(x) CStr(x)).ToArray()
    End Function

    <Fact>
    Public Sub OpenRestoresSettingsAndListsMapsInstallsAndFiles()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("filter.txt", "alpha.sol")
                        File.Copy(h.Inst & "Legacy.exe", h.Inst & "Legacy1.exe")
                        ' The filter list is named by path; opening the form loads that file's
                        ' text into fltrmlstt.
                        Registry.SetValue(Harness.Key, "fltrmlst", h.Inst & "filter.txt")
                        Registry.SetValue(Harness.Key, "gendir", h.Root & "/out\")
                        ' These four values are read back as lewcb, HFBox, levcb and rdbgcb
                        ' checked; EdSHide is not set, so hscBox stays unchecked.
                        For Each v In {"EdWindow", "EdFHide", "ELeg1", "rdbg"}
                            Registry.SetValue(Harness.Key, v, True)
                        Next
                        Dim d = App.Forms.MDbase
                        d.Show()
                        Assert.Equal("UUTools Edit / Generation Form 3.0.1.0x", d.Text)
                        Assert.Equal("alpha.sol", d.fltrmlstt.Text)
                        Assert.Equal(h.Inst & "Readmes/UUMaps.csv", d.dbfile.Text)
                        Assert.Equal(h.Root & "/out\", d.XMLBox.Text)
                        Assert.True(d.lewcb.Checked And d.HFBox.Checked And d.levcb.Checked And d.rdbgcb.Checked)
                        Assert.False(d.hscBox.Checked)
                        Assert.Equal({"Alpha Map", "Beta Map"}, Items(d.MLBox1))
                        Assert.Equal({h.Inst}, Items(d.Cboxdir))
                        ' alpha.sol is missing because HFBox is checked and alpha.sol is in the
                        ' filter list; beta.sol, which lives in sol\extra, still appears because
                        ' the opening listing includes subfolders.
                        Assert.Equal({"beta.sol", "m01.sol"}, Items(d.lstfiles))
                        ' The first catalogue row is loaded into the record fields on open.
                        Assert.Equal("Alpha Map", d.EMName.Text)
                        Assert.Empty(h.Messages)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SettingsTabChoosesCatalogueAndFilterListAndSavesThem()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("a.txt", "one.sol")
                        h.Write("b.txt", "two.sol")
                        h.Write("other.csv", Head)
                        Dim d = App.Forms.MDbase
                        d.Show()
                        ' This path is what the fltrbrow click is expected to pick; the click both
                        ' stores it under fltrmlst and loads the file's text.
                        h.Answers.Enqueue(h.Inst & "a.txt")
                        Harness.Click(d.fltrbrow)
                        Assert.Equal(h.Inst & "a.txt", h.Reg("fltrmlst"))
                        Assert.Equal("one.sol", d.fltrmlstt.Text)
                        ' Typing a path reloads fltrmlstt and FExist straight away, without a
                        ' click; only Savefltb stores the typed path in the registry.
                        d.fltrmlstb.Text = h.Inst & "b.txt"
                        Assert.Equal("two.sol", d.fltrmlstt.Text)
                        Assert.Equal("File Exists", d.FExist.Text)
                        Harness.Click(d.Savefltb)
                        Assert.Equal(h.Inst & "b.txt", h.Reg("fltrmlst"))
                        d.fltrmlstt.Text = "two.sol three.sol"
                        ' mfltrsav writes the box text back to the file named in fltrmlstb, here
                        ' b.txt, replacing its contents.
                        Harness.Click(d.mfltrsav)
                        Assert.Equal("two.sol three.sol", h.Read("b.txt"))
                        d.fltrmlstb.Text = h.Inst & "none.txt"
                        Assert.Equal("File Doesn't Exist", d.FExist.Text)
                        h.Answers.Enqueue(h.Inst & "other.csv")
                        Harness.Click(d.Button1)
                        Assert.Equal(h.Inst & "other.csv", d.dbfile.Text)
                        ' The catalogue path is stored under the value name MDbase.
                        Assert.Equal(h.Inst & "other.csv", h.Reg("MDbase"))
                        d.dbfile.Text = h.Inst & "typed.csv"
                        ' Savecsvb stores a typed catalogue path even when no such file exists.
                        Harness.Click(d.Savecsvb)
                        Assert.Equal(h.Inst & "typed.csv", h.Reg("MDbase"))
                        ' A cancelled pick leaves dbfile and the stored value as they were and
                        ' only reports a message.
                        h.Answers.Enqueue("Cancel")
                        Harness.Click(d.Button1)
                        Assert.Equal("User Canceled or selected an invalid File no change made", h.Messages.Last())
                    End Sub)
    End Sub

    <Fact>
    Public Sub FiltersListMapsAndRecordsStepForwardAndBack()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' Four rows with types Deathmatch, Campaign, Coopwave and Hide, so that
                        ' each filter keeps a different subset.
                        h.Write("Readmes/UUMaps.csv", Head & vbCrLf &
                                "Alpha Map,Large,4,8,2,1,Low,,Ann,A,alpha.sol,2276,,10,,Deathmatch" & vbCrLf &
                                "Beta Map,Small,2,4,0,0,Low,,Bob,B,beta.sol,2400,,6,,Campaign" & vbCrLf &
                                "Alpha Map,Huge,8,8,2,1,Low,,Ann,A2,alpha2.sol,2276,,10,,Coopwave" & vbCrLf &
                                "Gamma Map,Tiny,2,2,0,0,Low,,Cy,G,gamma.sol,2400,,2,,Hide" & vbCrLf)
                        Dim d = App.Forms.MDbase
                        d.Show()
                        ' The default list leaves out the Hide row and keeps the other three in
                        ' file order.
                        Assert.Equal({"Alpha Map", "Beta Map", "Alpha Map"}, Items(d.MLBox1))
                        d.FltrBox.Text = "Singleplayer"
                        Assert.Equal({"Beta Map"}, Items(d.MLBox1))
                        d.FltrBox.Text = "Multiplayer"
                        ' Multiplayer keeps the Deathmatch and Coopwave rows, both of which are in
                        ' the default multiplayer type list stored as Multilist.
                        Assert.Equal({"Alpha Map", "Alpha Map"}, Items(d.MLBox1))
                        d.FltrBox.Text = "Hide"
                        Assert.Equal({"Gamma Map"}, Items(d.MLBox1))
                        Assert.Equal("Cy", d.EAuthor.Text)
                        d.FltrBox.Text = "Other"
                        ' Other lists the header row itself, because its Type column reads "Type",
                        ' along with the Hide row.
                        Assert.Equal({"Map Name", "Gamma Map"}, Items(d.MLBox1))
                        d.FltrBox.Text = "Multiplayer"
                        ' entrc and entrt give position and count within the filtered list: record
                        ' 1 of 2.
                        Assert.Equal({"Large", "1", "2"}, {d.EMSize.Text, d.entrc.Text, d.entrt.Text})
                        Harness.Click(d.nmapbtn)
                        Assert.Equal({"Huge", "Coopwave", "2"}, {d.EMSize.Text, d.EMType.Text, d.entrc.Text})
                        ' A second Next at the last record stays on it (still Huge) rather than
                        ' wrapping.
                        Harness.Click(d.nmapbtn)
                        Assert.Equal("Huge", d.EMSize.Text)
                        Harness.Click(d.pmapbtn)
                        Assert.Equal({"Large", "1"}, {d.EMSize.Text, d.entrc.Text})
                        ' Button8 starts a blank record; a Prev and Next pair afterwards still
                        ' ends on "New" rather than on a catalogue row.
                        Harness.Click(d.Button8)
                        Harness.Click(d.pmapbtn)
                        Harness.Click(d.nmapbtn)
                        Assert.Equal("New", d.entrc.Text)
                        d.FltrBox.Text = "All Valid"
                        d.MLBox1.SelectedIndex = 1
                        ' Beta's row has only sixteen fields, so EMRace is cleared to empty.
                        Assert.Equal({"Beta Map", "beta.sol", "Campaign", ""}, {d.EMName.Text, d.EFilename.Text, d.EMType.Text, d.EMRace.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub FilesTabHidesStockAndFilteredFilesAndInverts()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        Assert.Equal({"alpha.sol", "beta.sol", "m01.sol"}, Items(d.lstfiles))
                        ' hscBox hides the stock file m01.sol and stores EdSHide at once.
                        d.hscBox.Checked = True
                        Assert.Equal({"alpha.sol", "beta.sol"}, Items(d.lstfiles))
                        Assert.Equal("True", h.Reg("EdSHide"))
                        ' The filter match ignores case: "Beta.sol" hides beta.sol.
                        d.fltrmlstt.Text = "Beta.sol"
                        d.HFBox.Checked = True
                        Assert.Equal({"alpha.sol"}, Items(d.lstfiles))
                        ' InvBox shows only the files the other boxes would hide, and the hscBox
                        ' caption turns to "Show Stock".
                        d.InvBox.Checked = True
                        Assert.Equal({"beta.sol", "m01.sol"}, Items(d.lstfiles))
                        Assert.Equal("Show Stock", d.hscBox.Text)
                        d.InvBox.Checked = False
                        d.hscBox.Checked = False
                        d.HFBox.Checked = False
                        ' Choosing a subfolder lists only that folder's own files and shows its
                        ' path, joined with a backslash, in MapDirL.
                        d.subdr.SelectedItem = "extra"
                        Assert.Equal({"beta.sol"}, Items(d.lstfiles))
                        Assert.Equal(h.Inst & "sol\extra", d.MapDirL.Text)
                        d.subdr.SelectedItem = "sol"
                        Assert.Equal({"alpha.sol", "m01.sol"}, Items(d.lstfiles))
                        Assert.Equal(h.Inst & "sol\", d.MapDirL.Text)
                        ' A file with no catalogue row gives a New record that carries the file
                        ' name and an empty map name.
                        d.lstfiles.SelectedItem = "m01.sol"
                        Assert.Equal({"New", "m01.sol", ""}, {d.entrc.Text, d.EFilename.Text, d.EMName.Text})
                        d.lstfiles.SelectedItem = "alpha.sol"
                        Assert.Equal({"1", "Alpha Map"}, {d.entrc.Text, d.EMName.Text})
                    End Sub)
    End Sub

    <Fact>
    Public Sub SubFolderChoiceAfterChangingInstallListsTheSolFolder()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        ' Clearing and then reselecting the install must leave subdr choices
                        ' resolving against that install's sol folder.
                        d.Cboxdir.SelectedIndex = -1
                        d.Cboxdir.SelectedIndex = 0
                        d.subdr.SelectedItem = "sol"
                        Assert.Equal({"alpha.sol", "m01.sol"}, Items(d.lstfiles))
                        Assert.Equal(h.Inst & "sol\", d.MapDirL.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub SaveReplacesTheShownRecordAndLogsBothLines()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        ' The doubled quote makes the author value Zed "Z", which forces quoting
                        ' when the row is written.
                        d.EAuthor.Text = "Zed ""Z"""
                        d.EMRace.Text = "Klingon"
                        h.Messages.Clear()
                        ' The save reports the race value first, then the old and new rows; the
                        ' Clear above keeps earlier messages out of the comparison.
                        Harness.Click(d.SavBtn)
                        Dim old = "Alpha Map,Large,4,8,2,1,Low,fed_hero.odf,Ann,""First, best map"",alpha.sol,2276,alpha,10,500,Deathmatch"
                        ' Author is quoted with its inner quotes doubled, the description keeps
                        ' its quotes because of its comma, and the race is added as a seventeenth
                        ' field.
                        Dim now = "Alpha Map,Large,4,8,2,1,Low,fed_hero.odf,""Zed """"Z"""""",""First, best map"",alpha.sol,2276,alpha,10,500,Deathmatch,Klingon"
                        Assert.Equal({"Klingon", "Updating Record" & vbCrLf & "FROM:" & vbCrLf & old & vbCrLf & vbCrLf & "TO:" & vbCrLf & now}, h.Messages)
                        Assert.Contains(vbCrLf & now & vbCrLf, h.Read("Readmes/UUMaps.csv"))
                        Assert.DoesNotContain(old, h.Read("Readmes/UUMaps.csv"))
                        ' Each save appends the old row and then the new row to mdatatext.txt in a
                        ' C: folder under the root.
                        Assert.Equal(old & vbCrLf & now & vbCrLf, File.ReadAllText(h.Root & "/C:/mdatatext.txt"))
                        ' Saved again with no C: folder to log in: the quoted row is found and replaced.
                        Directory.Delete(h.Root & "/C:", True)
                        d.EMSize.Text = "Vast"
                        Harness.Click(d.SavBtn)
                        Assert.Contains(vbCrLf & now.Replace("Large", "Vast") & vbCrLf, h.Read("Readmes/UUMaps.csv"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub SaveRetriesWithoutTheLastFieldOrWarns()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' Alpha's row ends in a quoted seventeenth field; Beta's row has a quoted
                        ' map name.
                        h.Write("Readmes/UUMaps.csv", Head & vbCrLf &
                                "Alpha Map,Large,4,8,2,1,Low,,Ann,A,alpha.sol,2276,,10,,Deathmatch,""Fed""" & vbCrLf &
                                """Beta Map"",Small,2,4,0,0,Low,,Bob,B,beta.sol,2400,,6,,Campaign" & vbCrLf)
                        Dim d = App.Forms.MDbase
                        d.Show()
                        h.Messages.Clear()
                        Harness.Click(d.SavBtn)
                        ' The second message after the Clear is the row's type.
                        Assert.Equal("Deathmatch", h.Messages(1))
                        Assert.StartsWith("Updating Record" & vbCrLf & "FROM:" & vbCrLf & "Alpha Map,Large,4,8,2,1,Low,,Ann,A,alpha.sol,2276,,10,,Deathmatch,""Fed""" & vbCrLf, h.Messages(2))
                        ' The rewritten row keeps Fed but drops its quotes.
                        Assert.Contains(vbCrLf & "Alpha Map,Large,4,8,2,1,Low,,Ann,A,alpha.sol,2276,,10,,Deathmatch,Fed" & vbCrLf, h.Read("Readmes/UUMaps.csv"))
                        d.MLBox1.SelectedIndex = 1
                        Harness.Click(d.SavBtn)
                        ' Message indexes count from the Clear across both saves, so the failure
                        ' for the quoted-name row lands at index 5.
                        Assert.StartsWith("Save Failed: Existing Record is bad in some way.", h.Messages(5))
                    End Sub)
    End Sub

    <Fact>
    Public Sub NewRecordIsAppendedAndIncompleteOnesRefusedAndDeleteRemoves()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        Harness.Click(d.Button8)
                        ' Button8 keeps the map name but clears the type and shows New.
                        Assert.Equal({"New", "Alpha Map", ""}, {d.entrc.Text, d.EMName.Text, d.EMType.Text})
                        Harness.Click(d.SavBtn)
                        ' A save is refused while any of map name, type or filename is empty; here
                        ' the type is empty.
                        Assert.Equal("Must Fill in a Map Display Name, Map Type, and Filename to Save an Entry", h.Messages.Last())
                        d.EMName.Text = "Delta, Map"
                        d.EMType.Text = "Coopwave"
                        d.EFilename.Text = "delta.sol"
                        ' The comma in the name and the quote in the size both force quoting, and
                        ' the quote is doubled, as the expected row shows.
                        d.EMSize.Text = "5""x"
                        Harness.Click(d.SavBtn)
                        Assert.Equal("Adding as New Record", h.Messages.Last())
                        Harness.Click(d.Button8)
                        d.EMName.Text = "Zeta Map"
                        d.EMType.Text = "Deathmatch"
                        d.EFilename.Text = "zeta.sol"
                        Harness.Click(d.SavBtn)
                        ' New rows are appended at the end with every empty column kept and a
                        ' trailing empty race field, seventeen fields in all.
                        Assert.EndsWith(vbCrLf & """Delta, Map"",""5""""x"",,,,,,,,,delta.sol,,,,,Coopwave," & vbCrLf &
                                        "Zeta Map,,,,,,,,,,zeta.sol,,,,,Deathmatch," & vbCrLf, h.Read("Readmes/UUMaps.csv"))
                        ' Singleplayer narrows the list to Beta Map, so Beta Map is the record the
                        ' delete acts on.
                        d.FltrBox.Text = "Singleplayer"
                        h.Answers.Enqueue("No")
                        Harness.Click(d.Button9)
                        Assert.Equal("Delete Canceled by user or Entry was ""New/Empty""", h.Messages.Last())
                        h.Answers.Enqueue("Yes")
                        Harness.Click(d.Button9)
                        Assert.DoesNotContain("Beta Map", h.Read("Readmes/UUMaps.csv"))
                        ' Removing the only Singleplayer row leaves the filtered list empty.
                        Assert.Empty(Items(d.MLBox1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub BrowseFillsImageHeroAndXmlNames()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("Campaign/Legacy/map01.dds", "i")
                        h.Write("Campaign/Legacy/menu.xml", "x")
                        Dim d = App.Forms.MDbase
                        d.Show()
                        h.Answers.Enqueue(h.Inst & "Campaign/Legacy/map01.dds")
                        Harness.Click(d.imgbrow)
                        ' The image field takes the picked file's name without its extension.
                        Assert.Equal("map01", d.EMImage.Text)
                        h.Answers.Enqueue(h.Inst & "odf/ships/F_Galaxy_CJ.odf")
                        Harness.Click(d.herobrow)
                        ' The hero field keeps the .odf extension, and the picked file need not
                        ' exist.
                        Assert.Equal("F_Galaxy_CJ.odf", d.EMHero.Text)
                        h.Answers.Enqueue(h.Inst & "Campaign/Legacy/menu.xml")
                        Harness.Click(d.Button4)
                        Assert.Equal("menu.xml", d.XMLFilen.Text)
                        h.Answers.Enqueue("Cancel")
                        Harness.Click(d.Button4)
                        Assert.Equal("Selection Canceled", h.Messages.Last())
                    End Sub)
    End Sub

    <Fact>
    Public Sub InstallsAreAddedAndDeletedInBothBoxesAndChoicesStored()
        Harness.Run(Sub(h)
                        h.Seed()
                        ' An empty stored list, so the two installs added below are the only ones.
                        Registry.SetValue(Harness.Key, "InstallsEditor", "")
                        h.Write("../second/Legacy.exe", "x")
                        h.Write("../second/Legacy1.exe", "x")
                        h.Write("../second/sol/z.sol", "x")
                        Dim d = App.Forms.MDbase
                        d.Show()
                        For Each folder In {"/inst", "/second"}
                            d.Legbrowfold.SelectedPath = h.Root & folder
                            Harness.Click(d.addbtn)
                        Next
                        ' Stored installs end in a backslash added to the chosen folder.
                        Dim inst = h.Root & "/inst\", second = h.Root & "/second\"
                        Assert.Equal(inst & ";" & second, h.Reg("InstallsEditor"))
                        Assert.Equal({inst, second}, Items(d.CboxDirG))
                        ' The install added last becomes selected, and lstfiles shows its sol
                        ' files.
                        Assert.Equal(1, d.CboxDirG.SelectedIndex)
                        Assert.Equal({"z.sol"}, Items(d.lstfiles))
                        ' levcb is enabled here because the selected install holds the second
                        ' executable.
                        Assert.True(d.levcb.Enabled)
                        d.levcb.Checked = True
                        d.lewcb.Checked = True
                        Assert.Equal({"True", "True"}, {h.Reg("ELeg1"), h.Reg("EdWindow")})
                        d.CboxDirG.SelectedIndex = 0
                        ' Changing CboxDirG also moves Cboxdir to the same index.
                        Assert.Equal(0, d.Cboxdir.SelectedIndex)
                        ' The first install lacks the second executable, so levcb is both disabled
                        ' and unchecked.
                        Assert.False(d.levcb.Enabled Or d.levcb.Checked)
                        d.Legbrowfold.SelectedPath = h.Root
                        Harness.Click(d.addbtn)
                        ' A folder without the game executable is refused, and the message names
                        ' it with a backslash added.
                        Assert.Equal("Ultimate Universe Mod Not Found in:" & vbCrLf & h.Root & "\", h.Messages.Last())
                        ' Delete is enabled when the editor opens on a stored list.
                        d.Close()
                        d = App.Forms.MDbase
                        d.Show()
                        h.Answers.Enqueue("Yes")
                        ' With Yes the selected install is removed from the stored value and from
                        ' both boxes.
                        Harness.Click(d.delbtn)
                        Assert.Equal(second, h.Reg("InstallsEditor"))
                        Assert.Equal({second}, Items(d.Cboxdir))
                        Assert.Equal({second}, Items(d.CboxDirG))
                        h.Answers.Enqueue("Yes")
                        Harness.Click(d.delbtn)
                        ' Deleting the last install stores an empty string.
                        Assert.Equal("", h.Reg("InstallsEditor"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub LaunchButtonsStartTheGameWithTheChosenMap()
        Harness.Run(Sub(h)
                        h.Seed()
                        File.Copy(h.Inst & "Legacy.exe", h.Inst & "Legacy1.exe")
                        Dim d = App.Forms.MDbase
                        d.Show()
                        Harness.Click(d.laubtn)
                        ' The executable path is the install with a backslash and the file name
                        ' appended; the game runs with /edit and the current map file, in the
                        ' install folder without its trailing slash.
                        Assert.Contains(h.Inst & "\Legacy.exe /edit alpha.sol | " & h.Inst.TrimEnd("/"c), h.Launches(h.Inst))
                        ' Deleting the log means the next Contains sees only the second launch.
                        File.Delete(h.Inst & "launch.log")
                        d.levcb.Checked = True
                        d.lewcb.Checked = True
                        Harness.Click(d.Button2)
                        ' With levcb and lewcb checked, Button2 runs the second executable with
                        ' -windowed.
                        Assert.Contains(h.Inst & "\Legacy1.exe -windowed alpha.sol | ", h.Launches(h.Inst))
                        ' The working folder is put back to the root after each launch.
                        Assert.Equal(h.Root, Environment.CurrentDirectory)
                    End Sub)
    End Sub

    <Fact>
    Public Sub FolderLabelsOpenTheInstallOutputAndMapFoldersInExplorer()
        Harness.Run(Sub(h)
                        h.Seed()
                        Directory.CreateDirectory(h.Root & "/out")
                        Registry.SetValue(Harness.Key, "gendir", h.Root & "/out\")
                        Dim d = App.Forms.MDbase
                        d.Show()
                        Dim install = h.Inst.TrimEnd("/"c)
                        ' Pairs each folder label with its expected explorer arguments and working
                        ' folder: the install, the output folder and the install's sol folder.
                        For Each opened In {(d.SLPLabG, h.Inst & " | " & install), (d.SGPLbl, h.Root & "/out\ | " & h.Root & "/out"),
                                            (d.MapDirL, h.Inst & "sol\ | " & install)}
                            Harness.DoubleClick(opened.Item1)
                            ' The trailing vbLf ties the match to the end of the line, and it
                            ' matches both CRLF and LF newlines.
                            Assert.Contains("c:\windows\explorer.exe " & opened.Item2 & vbLf, h.Launches(h.Root & "/c:/windows"))
                            File.Delete(h.Root & "/c:/windows/launch.log")
                        Next
                        Assert.Equal(h.Root, Environment.CurrentDirectory)
                    End Sub)
    End Sub

    <Fact>
    Public Sub GenerateWritesShellSettingsLabelMapAndWebCatalogue()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("sol/9lives.sol", "m")
                        h.Write("Readmes/UUMaps.csv", Head & vbCrLf &
                                "Alpha Map,Large,4,8,2,1,Low,fed_hero.odf,Ann,""First, best map"",alpha.sol,2276,alpha,10,500,Deathmatch" & vbCrLf &
                                "Nine Lives,Small,2,4,0,0,Low,,Bob,""Say """"hi"""" now"",9lives.sol,2400,,,,Deathmatch" & vbCrLf &
                                "Gone Map,Small,2,4,0,0,Low,,Bob,x,gone.sol,2400,,,,Deathmatch" & vbCrLf &
                                "Beta Map,Small,2,4,0,0,Low,,Bob,Quiet map,beta.sol,2400,,6,,Campaign" & vbCrLf &
                                "Duel,Small,2,4,0,0,Low,,1on1,d,duel.sol,2400,,6,,Campaign" & vbCrLf &
                                "Aaa Secret,Small,2,4,0,0,Low,,Cy,s,secret.sol,2400,,6,,Hide" & vbCrLf)
                        Dim d = App.Forms.MDbase
                        d.Show()
                        Directory.CreateDirectory(h.Root & "/out")
                        d.Legbrowfold.SelectedPath = h.Root & "/out"
                        ' GenLoc takes the browsed folder, adds a backslash, and stores it both in
                        ' XMLBox and under gendir.
                        Harness.Click(d.GenLoc)
                        Assert.Equal(h.Root & "/out\", d.XMLBox.Text)
                        Assert.Equal(h.Root & "/out\", h.Reg("gendir"))
                        d.XMLFilen.Text = "menu.xml"
                        d.MType.Text = "Deathmatch"
                        Harness.Click(d.XmlGg)
                        ' Only rows of the chosen type whose file exists are written, so Gone Map
                        ' is skipped. Element names come from the file name with a capital first
                        ' letter, and 9lives.sol becomes F9lives. Empty fields get no attribute.
                        Assert.Equal("<ShellSettings sequence=""false"" name=""Deathmatch"">" & vbCrLf &
                                     "   <Alpha file=""alpha.sol"" date=""2276"" image=""alpha"" numShips=""10"" freeCPs=""500"" hero=""fed_hero.odf""/>" & vbCrLf &
                                     "   <F9lives file=""9lives.sol"" date=""2400""/>" & vbCrLf & "</ShellSettings>",
                                     File.ReadAllText(h.Root & "/out/menu.xml"))
                        ' A date typed into Datebx2 replaces every row's date in the generated
                        ' file.
                        d.Datebx2.Text = "2170"
                        Harness.Click(d.XmlGg)
                        Assert.Contains("<Alpha file=""alpha.sol"" date=""2170"" image", File.ReadAllText(h.Root & "/out/menu.xml"))
                        Harness.Click(d.LXmlGb)
                        Dim labels = Xml.Linq.XDocument.Load(h.Root & "/out/LabelMap_EN.xml")
                        ' The label map holds the Campaign and Hide rows sorted by display name,
                        ' whether or not their files exist. Each id is mission_select followed by
                        ' the file name.
                        Assert.Equal({"mission_selectsecret.sol=Aaa Secret", "mission_selectbeta.sol=Beta Map", "mission_selectduel.sol=Duel"},
                                     labels.Root.Elements("Entry").Select(Function(x) x.Attribute("id").Value & "=" & x.Value))
                        Harness.Click(d.MDGb)
                        ' A second run gives the same text, so the output file is replaced rather
                        ' than appended to.
                        Harness.Click(d.MDGb)
                        ' Rows are sorted by name with Filename, Hero, Image and CPs blanked. The
                        ' Hide and Duel rows are absent, and Nine Lives' description loses its
                        ' outer quotes but keeps its doubled ones.
                        Assert.Equal("Alpha Map,Large,4,8,2,1,Low,,Ann,""First, best map"",,2276,,10,,Deathmatch" & vbCrLf &
                                     "Beta Map,Small,2,4,0,0,Low,,Bob,Quiet map,,2400,,6,,Campaign" & vbCrLf &
                                     "Gone Map,Small,2,4,0,0,Low,,Bob,x,,2400,,,,Deathmatch" & vbCrLf &
                                     "Nine Lives,Small,2,4,0,0,Low,,Bob,Say """"hi"""" now,,2400,,,,Deathmatch" & vbCrLf,
                                     File.ReadAllText(h.Root & "/out/UUMaps.csv"))
                        ' A catalogue of its header alone gives files without entries.
                        h.Write("Readmes/UUMaps.csv", Head & vbCrLf)
                        ' Every generator is run once on a header-only catalogue.
                        For Each b In {d.XmlGg, d.LXmlGb, d.MDGb, d.strpbtn}
                            Harness.Click(b)
                        Next
                        Assert.Empty(Xml.Linq.XDocument.Load(h.Root & "/out/LabelMap_EN.xml").Root.Elements("Entry"))
                        Assert.Equal("<ShellSettings sequence=""false"" name=""Deathmatch"">" & vbCrLf & "</ShellSettings>", File.ReadAllText(h.Root & "/out/menu.xml"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub SortRepairKeepsABackupAndRewritesTheCatalogue()
        Harness.Run(Sub(h)
                        h.Seed()
                        h.Write("Readmes/UUMaps.csv", Head & vbCrLf &
                                "Beta Map,Small,2,4,0,0,Low,,Bob,""Quiet, map"",beta.sol,2400,,6,,Campaign" & vbCrLf &
                                "Alpha Map,Large,4,8,2,1,Low,,Ann,""Say """"hi"""""",alpha.sol,2276,,10,,Deathmatch" & vbCrLf &
                                "Beta Map,Small,2,4,0,0,Low,,Bob,""Quiet, map"",beta.sol,2400,,6,,Campaign" & vbCrLf)
                        Dim before = h.Read("Readmes/UUMaps.csv")
                        Dim d = App.Forms.MDbase
                        d.Show()
                        ' Sort/Repair copies the old text to UUMaps.csvold first. It then rewrites
                        ' the catalogue sorted by name with the duplicate row dropped, unwraps
                        ' "Say ""hi""" to Say "hi", and keeps the comma description quoted.
                        Harness.Click(d.strpbtn)
                        Assert.Equal(before, h.Read("Readmes/UUMaps.csvold"))
                        Assert.Equal("Alpha Map,Large,4,8,2,1,Low,,Ann,Say ""hi"",alpha.sol,2276,,10,,Deathmatch" & vbCrLf &
                                     "Beta Map,Small,2,4,0,0,Low,,Bob,""Quiet, map"",beta.sol,2400,,6,,Campaign" & vbCrLf,
                                     h.Read("Readmes/UUMaps.csv"))
                        h.Answers.Enqueue("No")
                        Harness.Click(d.strpbtn)
                        Assert.Equal("Sort/Repair Canceled by user", h.Messages.Last())
                        ' A cancelled Sort/Repair leaves the backup untouched.
                        Assert.Equal(before, h.Read("Readmes/UUMaps.csvold"))
                    End Sub)
    End Sub

    <Fact>
    Public Sub RaceAndMapTypeListsAreEditedResetAndSaved()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        ' Each add button appends the queued text to its own list; Button7 feeds
                        ' RDNBox.
                        For Each b In {d.Button7, d.Button11, d.Button13, d.Button15}
                            h.Answers.Enqueue("New " & b.Name)
                            Harness.Click(b)
                        Next
                        ' An empty answer adds nothing, so RDNBox holds its 12 defaults plus one
                        ' entry, making 13.
                        h.Answers.Enqueue("")
                        Harness.Click(d.Button7)
                        Assert.Equal(13, d.RDNBox.Items.Count)
                        Assert.Equal("New Button11", Items(d.ROFBox).Last())
                        Assert.Contains("New Button13", Items(d.SMTBox))
                        Assert.Contains("New Button15", Items(d.MMTBox))
                        ' Each remove button deletes the selected entry of its paired list, here
                        ' index 0.
                        For Each pair In {({d.RDNBox, d.Button6}), ({d.ROFBox, d.Button10}), ({d.SMTBox, d.Button12}), ({d.MMTBox, d.Button14})}
                            CType(pair(0), ListBox).SelectedIndex = 0
                            Harness.Click(CType(pair(1), Button))
                        Next
                        Assert.Equal({"Klingon", "Romulan"}, Items(d.RDNBox).Take(2))
                        Assert.Equal({"Coopwave", "Deathmatch", "New Button15"}, Items(d.MMTBox))
                        h.Answers.Enqueue("Cancel")
                        Harness.Click(d.MRSavBtn)
                        ' Cancel at the save prompt keeps the stored default multiplayer list.
                        Assert.Equal("Deathmatch,Coopwave,Conquest", h.Reg("Multilist"))
                        h.Answers.Enqueue("OK")
                        Harness.Click(d.MRSavBtn)
                        ' OK stores each list comma-joined in box order.
                        Assert.Equal("Coopwave,Deathmatch,New Button15", h.Reg("Multilist"))
                        Assert.StartsWith("Klingon,Romulan,", h.Reg("Racen6"))
                        Assert.EndsWith(",xindi,New Button11", h.Reg("Raceo6"))
                        ' MRDefBtn puts the boxes back to their defaults: 12 races and three
                        ' multiplayer types in sorted order.
                        Harness.Click(d.MRDefBtn)
                        Assert.Equal(12, d.RDNBox.Items.Count)
                        Assert.Equal({"Conquest", "Coopwave", "Deathmatch"}, Items(d.MMTBox))
                    End Sub)
    End Sub

    <Fact>
    Public Sub InfoTopicsShowTheirTexts()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        d.MDILB.SelectedItem = "Map Tab"
                        Assert.StartsWith("Map Tab", d.MDIBox.Text)
                        d.MDILB.SelectedItem = "Settings Tab"
                        Assert.StartsWith("Settings Tab", d.MDIBox.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DebugBoxIsStoredAndTheMainWindowThenShowsDebugMessages()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        d.rdbgcb.Checked = True
                        ' Checking rdbgcb stores rdbg at once; MainForm then emits debug messages,
                        ' such as the one its Button5 shows first.
                        Assert.Equal("True", h.Reg("rdbg"))
                        Dim m = App.Forms.MainForm
                        m.Show()
                        h.Messages.Clear()
                        m.Button5.PerformClick()
                        Assert.Equal("Writing Ascii fed.odf from 0 to 0", h.Messages(0))
                    End Sub)
    End Sub

    <Fact>
    Public Sub CloseStoresTheEditorSettings()
        Harness.Run(Sub(h)
                        h.Seed()
                        Dim d = App.Forms.MDbase
                        d.Show()
                        d.hscBox.Checked = True
                        d.lewcb.Checked = True
                        ' Presetting EdSHide to x shows that closing overwrites it with the
                        ' current checkbox state.
                        Registry.SetValue(Harness.Key, "EdSHide", "x")
                        Harness.Click(d.Button5)
                        Assert.True(d.IsDisposed)
                        ' Closing through Button5 disposes the form and stores the selected
                        ' install index along with both box states.
                        Assert.Equal({"0", "True", "True"}, {h.Reg("EdSelinst"), h.Reg("EdWindow"), h.Reg("EdSHide")})
                    End Sub)
    End Sub
End Class
