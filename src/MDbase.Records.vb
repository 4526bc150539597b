Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32

Partial Public Class MDbase
    Inherits Form

    ''' <summary>
    ''' Rebuilds lstfiles from the .sol files in the selected install's "sol" folder and its
    ''' subfolders. Cboxdir.Text is joined straight to "sol", so install paths are expected to end
    ''' in a backslash, as addbtn stores them. Hiding matches by substring against the whole
    ''' hide-list text, so a name found anywhere inside that text is treated as listed: "map.sol"
    ''' counts as listed when the text holds "mymap.sol". An unchecked box leaves its list empty,
    ''' and an empty list matches no file name.
    ''' </summary>
    Private Sub edlstupdate()    'updates file lst
        Dim subn, filehide, filehide2 As String
        If hscBox.Checked Then
            filehide = My.Resources.stocksol.ToLower
        Else
            filehide = ""
        End If
        If HFBox.Checked Then
            filehide2 = fltrmlstt.Text.ToLower
        Else
            filehide2 = ""
        End If
        subn = "*.sol"
        If Directory.Exists(Cboxdir.Text & "sol") Then
            lstfiles.Items.Clear()
            Dim dir As New IO.DirectoryInfo(Cboxdir.Text & "sol")
            Dim dirs() As IO.DirectoryInfo
            Dim files() As IO.FileInfo
            dirs = dir.GetDirectories()
            For Each namedir In dirs
                Dim subdir As IO.DirectoryInfo
                ' In "All" mode every subfolder is scanned and its name is added to subdr, so the
                ' drop-down grows as folders are found. Otherwise only the folder named by the
                ' selected item is scanned.
                If subdr.Text = "All" Or subdr.SelectedItem = namedir.Name Then
                    If Not subdr.Items.Contains(namedir.Name) Then
                        subdr.Items.Add(namedir.Name)
                    End If
                    subdir = New IO.DirectoryInfo(Cboxdir.Text & "sol\" & namedir.Name)
                    files = subdir.GetFiles(subn)
                    For Each fi In files
                        ' Normally, files named in either hide list are left out. With InvBox
                        ' checked this reverses, and only the files named in a list are shown.
                        If InvBox.Checked = False Then
                            If Not filehide.Contains(fi.Name.ToLower) And Not filehide2.Contains(fi.Name.ToLower) Then
                                lstfiles.Items.Add(fi.Name.ToLower)
                            End If
                        ElseIf filehide.Contains(fi.Name.ToLower) Or filehide2.Contains(fi.Name.ToLower) Then
                            lstfiles.Items.Add(fi.Name.ToLower)
                        End If
                    Next
                End If
            Next
            ' Files lying directly in the sol folder are listed only when subdr reads "All" or
            ' "sol".
            If subdr.Text = "All" Or subdr.Text = "sol" Then
                files = dir.GetFiles(subn)
                For Each f In files
                    If InvBox.Checked = False Then
                        If Not filehide.Contains(f.Name.ToLower) And Not filehide2.Contains(f.Name.ToLower) Then
                            lstfiles.Items.Add(f.Name.ToLower)
                        End If
                    ElseIf filehide.Contains(f.Name.ToLower) Or filehide2.Contains(f.Name.ToLower) Then
                        lstfiles.Items.Add(f.Name.ToLower)
                    End If
                Next
            End If
        Else
            ' The missing-folder message is shown only while opn equals "n".
            If opn = "n" Then
                MsgBox("No Legacy \Sol Map Folder found in Path")
            End If
        End If
    End Sub

    Private Sub MLBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MLBox1.SelectedIndexChanged
        ' Each new map selection restarts at record 1. mdisupd receives a zero-based index, so it
        ' is given the counter minus one.
        entrc.Text = 1
        mdisupd(mupdate1(dbfilen), entrc.Text - 1)
    End Sub
    Private Sub lstfiles_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstfiles.SelectedIndexChanged
        entrc.Text = 1
        ' "none" means no row names this file, so the counter is set to "New". SavBtn then appends
        ' a row instead of replacing one.
        If meupdate1(dbfilen) = "none" Then
            entrc.Text = "New"
            mdisupd(meupdate1(dbfilen), 0)
        Else
            mdisupd(meupdate1(dbfilen), entrc.Text - 1)
        End If
        ' A filename the user has already typed is kept. Only an empty box takes the selected list
        ' item.
        If EFilename.Text = "" Then
            EFilename.Text = lstfiles.SelectedItem
        End If
    End Sub
    ''' <summary>
    ''' Returns every CSV row whose first field equals MLBox1's selection. Each row's fields are
    ''' joined with backticks, and rows are joined with semicolons: rows "A,10" and "A,12" give
    ''' "A`10;A`12". It returns "none" when nothing matches and "0" when the file is missing.
    ''' Callers split on ";" and "`", so those characters are expected not to appear inside fields.
    ''' </summary>
    Function mupdate1(ByVal dbf As String) As String 'Returns all entrys in the db file that have the value selected in the multilist
        Dim Entriesm As String = "none"
        Dim filem As String
        If File.Exists(dbf) Then
            Dim fields() As String
            ' The parser reads delimited fields, so quoted fields may contain commas and doubled
            ' quotes.
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(dbf)
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            While Not parser.EndOfData
                Try
                    fields = parser.ReadFields
                    If fields(0) = MLBox1.SelectedItem Then
                        If Entriesm = "none" Then
                            Entriesm = String.Join("`", fields)
                        Else
                            Entriesm = Entriesm & ";" & String.Join("`", fields)
                        End If
                    End If
                Catch ex As MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
            filem = Entriesm
        Else
            MsgBox("Selected Csv file doesn't exist or no change was made to it.")
            filem = "0"
        End If
        Return filem

    End Function
    ''' <summary>
    ''' Works like mupdate1 but matches field 10, the Filename column in SavBtn's order. That field
    ''' is lower-cased to match the lower-cased names in lstfiles. Rows with fewer than 11 fields
    ''' are skipped, and a missing file returns "0" without a message.
    ''' </summary>
    Function meupdate1(ByVal dbf As String) As String
        Dim filem As String
        Dim Entriesm As String = "none"
        If File.Exists(dbf) Then
            Dim fields() As String
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(dbf)
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            While Not parser.EndOfData
                Try
                    fields = parser.ReadFields
                    If fields.Length >= 11 Then
                        If fields(10).ToLower = lstfiles.SelectedItem Then
                            If Entriesm = "none" Then
                                Entriesm = String.Join("`", fields)
                            Else
                                Entriesm = Entriesm & ";" & String.Join("`", fields)
                            End If
                        End If
                    End If
                Catch ex As MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
            filem = Entriesm
        Else
            filem = "0"
        End If
        Return filem
    End Function

    Private Sub HFBox_CheckedChanged(sender As Object, e As EventArgs) Handles HFBox.CheckedChanged
        ' The option is saved before the list is rebuilt, so the choice survives a restart.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdFHide", HFBox.Checked)
        edlstupdate()
    End Sub
    Private Sub hscBox_CheckedChanged(sender As Object, e As EventArgs) Handles hscBox.CheckedChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSHide", hscBox.Checked)
        edlstupdate()
    End Sub
    Private Sub FltrBox_Changed(sender As Object, e As EventArgs) Handles FltrBox.TextChanged
        mlbox1_refresh()
    End Sub
    ''' <summary>
    ''' Rebuilds MLBox1 through mlst1 using a filter string chosen by FltrBox. Multilist and
    ''' Singilist are comma-separated registry values: with "a,b" and "c", "All Valid" passes
    ''' "a,b,c". Any text that isn't one of the named options is passed as a custom filter.
    ''' </summary>
    Private Sub mlbox1_refresh()
        Dim MultlistIn() As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "").Split(","c)
        Dim SinglistIn() As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", "").Split(","c)
        MLBox1.Items.Clear()
        Dim filterop As String = FltrBox.Text
        Select Case filterop
            Case "All Valid"
                Dim allmpsp As String = String.Join(",", MultlistIn) & "," & String.Join(",", SinglistIn)
                mlst1(dbfilen, allmpsp)
                mupdate1(dbfilen)
            Case "Multiplayer"
                Dim mpsp As String = String.Join(",", MultlistIn)
                mlst1(dbfilen, mpsp)
                mupdate1(dbfilen)
            Case "Singleplayer"
                Dim spsp As String = String.Join(",", SinglistIn)
                mlst1(dbfilen, spsp)
                mupdate1(dbfilen)
            ' "Other" passes the same combined list as "All Valid".
            Case "Other"
                Dim otFlt As String = String.Join(",", MultlistIn) & "," & String.Join(",", SinglistIn)
                mlst1(dbfilen, otFlt)
                mupdate1(dbfilen)
            Case Else
                Dim custFlt As String = FltrBox.Text
                mlst1(dbfilen, custFlt)
                mupdate1(dbfilen)
        End Select
        If MLBox1.Items.Count > 0 Then
            ' Selecting the first entry fires MLBox1_SelectedIndexChanged, which shows that map's
            ' first record.
            MLBox1.SelectedIndex = 0
        End If
    End Sub
    Public Sub UUMapsselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "CSV files (*.csv)|*.csv|Text files (*.txt)|*.txt| All files (*.*)|*.*"
        Dim result = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            dbfile.Text = OpenFileDialog1.FileName
            ' The chosen file is saved under "MDbase" so it can be found again later.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "MDbase", OpenFileDialog1.FileName)
        Else
            MsgBox("User Canceled or selected an invalid File no change made")
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' When the tool was started with /edit on its command line, MainForm is closed as well as
        ' this form.
        If Environment.CommandLine.Contains("/edit") Then
            MainForm.Close()
        End If
        Me.Close()
    End Sub
    Private Sub laubtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles laubtn.Click
        Dim lev As String = ""
        Dim lefs As String = ""
        ' levcb switches the executable to Legacy1.exe, and lewcb adds the -windowed switch.
        ' Example: "<dir>\Legacy1.exe -windowed /edit "name.sol"".
        If levcb.Checked = True Then lev = "1"
        If lewcb.Checked = True Then lefs = " -windowed"
        ' The working directory is switched to the install for the launch and restored afterwards.
        ' Shell does not wait for the game, so the restore happens right after the process starts.
        Dim prevdir As String = CurDir()
        If File.Exists(Cboxdir.Text & "\Legacy" & lev & ".exe") Then
            ChDir(Cboxdir.Text)
            Shell(Cboxdir.Text + "\Legacy" & lev & ".exe" + lefs + " /edit """ + EFilename.Text + """")
            ChDir(prevdir)
        End If
    End Sub
    ''' <summary>
    ''' Changing the install updates legloc and offers the Legacy1 option only where that executable
    ''' exists. It also keeps CboxDirG on the same index, then resets the subfolder filter and
    ''' rebuilds the file list.
    ''' </summary>
    Private Sub Cboxdir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cboxdir.SelectedIndexChanged
        legloc = Cboxdir.Text
        If Not File.Exists(Cboxdir.Text & "Legacy1.exe") Then
            levcb.Checked = False
            levcb.Enabled = False
        Else
            levcb.Enabled = True
            ' A saved ELeg1 choice is restored when one is present; otherwise the box starts
            ' unchecked.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "ELeg1", 0) <> Nothing Then
                levcb.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "ELeg1", 0)
            Else
                levcb.Checked = False
            End If
        End If
        CboxDirG.SelectedIndex = Cboxdir.SelectedIndex
        subdr.Items.Clear()
        subdr.Items.Add("All")
        subdr.Items.Add("sol")
        subdr.Text = "All"
        edlstupdate()
    End Sub

    Private Sub lewcb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles lewcb.CheckedChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdWindow", lewcb.Checked)
    End Sub

    Private Sub levcb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles levcb.CheckedChanged
        If File.Exists(Cboxdir.Text & "Legacy1.exe") Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "ELeg1", levcb.Checked)
        End If
    End Sub
    Private Sub SavBtn_Click(sender As Object, e As EventArgs) Handles SavBtn.Click
        ' A save needs a display name, a map type and a filename.
        If EMName.Text <> "" And EMType.Text <> "" And EFilename.Text <> "" Then
            Dim quote, twoquotes As String
            Dim entrmp As Integer
            Dim entrmp1 As String
            ' The field order here sets the CSV column order that other methods rely on: field 0
            ' is the map name, field 10 the filename, 17 fields in all.
            Dim temparref() As String = {EMName.Text, EMSize.Text, EPlayers.Text, EAIShips.Text, EStation.Text,
                ENebulas.Text, ELag.Text, EMHero.Text, EAuthor.Text, EDesc.Text, EFilename.Text, EMDate.Text,
            EMImage.Text, EMNShips.Text, EMCps.Text, EMType.Text, EMRace.Text}
            MsgBox(temparref(temparref.Length - 1))
            quote = ControlChars.Quote
            twoquotes = ControlChars.Quote & ControlChars.Quote
            ' CSV escaping doubles every quote and wraps in quotes the fields that contain a comma
            ' or a quote. `Big, "Red"` becomes `"Big, ""Red"""`, and `5"x` becomes `"5""x"`.
            Do Until temparref.GetUpperBound(0) + 1 = entrmp
                If temparref(entrmp).Contains(quote) = True Then
                    temparref(entrmp) = temparref(entrmp).Replace(quote, twoquotes)
                End If
                If temparref(entrmp).Contains(",") = True Or temparref(entrmp).Contains(quote) = True Then
                    temparref(entrmp) = quote + temparref(entrmp) + quote
                End If
                entrmp = entrmp + 1
            Loop
            entrmp = 0
            entrmp1 = String.Join(",", temparref)
            If File.Exists(dbfilen) Then
                If entrc.Text = "New" Then
                    MsgBox("Adding as New Record")
                    ' The new row is appended with a line break after it, so the next one
                    ' starts on its own line.
                    My.Computer.FileSystem.WriteAllText(dbfilen, entrmp1 & vbCrLf, True, ascii)
                Else
                    updmentry(entrmp1)
                End If
            Else
                MsgBox(Cboxdir.Text & "Readmes" & vbCrLf & vbCrLf & "File does not exist must create to allow saving of data.")
            End If
        Else
            MsgBox("Must Fill in a Map Display Name, Map Type, and Filename to Save an Entry")
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the displayed record's original CSV text and replaces it in the whole file text
    ''' with maplst. The record is fetched again from whichever tab is active, using the 1-based
    ''' counter. Replace changes every place the old text occurs.
    ''' </summary>
    Public Sub updmentry(maplst As String)
        Dim dbfl As String = My.Computer.FileSystem.ReadAllText(dbfilen)
        Dim entrmp As Integer
        Dim fileline() As String
        Dim entrmp1, temp1, quote, twoquotes As String
        If MapTabs.SelectedTab.Equals(ExistingTab) Then
            fileline = mupdate1(dbfilen).Split(";")
        Else
            fileline = meupdate1(dbfilen).Split(";")
        End If
        Dim entr As String = fileline(entrc.Text - 1)
        Dim aentr() As String = entr.Split("`")
        quote = ControlChars.Quote
        twoquotes = ControlChars.Quote & ControlChars.Quote
        ' The escaping must match SavBtn's exactly, or the rebuilt text won't equal the stored
        ' line. Only lines written in that same style can be found.
        Do Until aentr.GetUpperBound(0) + 1 = entrmp
            If aentr(entrmp).Contains(quote) = True Then
                aentr(entrmp) = aentr(entrmp).Replace(quote, twoquotes)
            End If
            If aentr(entrmp).Contains(",") = True Or aentr(entrmp).Contains(quote) = True Then
                aentr(entrmp) = quote + aentr(entrmp) + quote
            End If
            entrmp = entrmp + 1
        Loop
        entrmp = 0
        ' When the full line isn't found, the search is tried again with the last field dropped;
        ' when that is found, the rest of its line, the old last field, is taken along. If that
        ' also fails, a warning is shown but the replace and write still go ahead.
        If dbfl.Contains(String.Join(",", aentr)) = False Then
            ReDim Preserve aentr(aentr.GetUpperBound(0) - 1)
            MsgBox(aentr(aentr.GetUpperBound(0)))
            If dbfl.Contains(String.Join(",", aentr)) = False Then
                MsgBox("Save Failed: Existing Record is bad in some way." & vbCrLf & "Try the Sort/Repair Button on the Generate Tab." & vbCrLf &
                       "If that fails to fix it you must correct it manually with Notepad or Excel")
            Else
                aentr = {dbfl.Substring(dbfl.IndexOf(String.Join(",", aentr))).Split({vbCr, vbLf}, StringSplitOptions.None)(0)}
            End If
        End If
        entrmp1 = String.Join(",", aentr)
        temp1 = dbfl.Replace(entrmp1, maplst)
        ' The old and new line are appended to C:\mdatatext.txt before the database file is
        ' overwritten; where the drive refuses the log, the save goes on without it.
        Try
            My.Computer.FileSystem.WriteAllText("C:\mdatatext.txt", entrmp1 & vbCrLf, True, ascii)
            My.Computer.FileSystem.WriteAllText("C:\mdatatext.txt", maplst & vbCrLf, True, ascii)
        Catch ex As UnauthorizedAccessException
        Catch ex As IOException
        End Try
        MsgBox("Updating Record" & vbCrLf & "FROM:" & vbCrLf & entrmp1 & vbCrLf & vbCrLf & "TO:" & vbCrLf & maplst)
        My.Computer.FileSystem.WriteAllText(dbfilen, temp1, False, ascii)
    End Sub

    ''' <summary>
    ''' Finds the file row whose first 16 fields equal the displayed record's fields. That row's
    ''' text as the file holds it (a row whose fields hold line breaks: its fields joined with
    ''' commas) is replaced with mapdata; if no row matches, mapdata is appended with a line
    ''' break. The split records are kept in mentryspl.
    ''' </summary>
    Sub mline(dbf As String, mapdata As String)
        Dim filem As String = "blank"
        If MapTabs.SelectedTab.Equals(ExistingTab) Then
            mentryspl = mupdate1(dbfilen).Split(";")
        Else
            mentryspl = meupdate1(dbfilen).Split(";")
        End If
        Dim tryit = mentryspl(entrc.Text - 1)
        Dim trys() As String = tryit.Split("`")
        If IO.File.Exists(dbf) Then
            Dim fields() As String
            Dim rawln As String
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(dbf)
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            While Not parser.EndOfData
                Try
                    rawln = parser.PeekChars(Integer.MaxValue)
                    fields = parser.ReadFields
                    If fields.Length >= 16 And trys.Length >= 16 Then
                        If fields(0) = trys(0) And fields(1) = trys(1) And fields(2) = trys(2) And fields(3) = trys(3) _
                            And fields(4) = trys(4) And fields(5) = trys(5) And fields(6) = trys(6) _
                            And fields(7) = trys(7) And fields(8) = trys(8) And fields(9) = trys(9) _
                            And fields(10) = trys(10) And fields(11) = trys(11) And fields(12) = trys(12) _
                            And fields(13) = trys(13) And fields(14) = trys(14) And fields(15) = trys(15) Then
                            filem = String.Join(",", fields)
                            If Not filem.Contains(vbLf) Then filem = rawln
                        End If
                    End If
                Catch ex As MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
        End If
        If filem <> "blank" Then
            Dim dbfl As String = My.Computer.FileSystem.ReadAllText(dbf)
            Dim temp1 As String = dbfl.Replace(filem, mapdata)
            MsgBox("Updating Record" & vbCrLf & "FROM:" & filem & vbCrLf & vbCrLf & "TO:" & mapdata)
            My.Computer.FileSystem.WriteAllText(dbf, temp1, False)
        Else
            MsgBox("Adding as New Record")
            My.Computer.FileSystem.WriteAllText(dbf, mapdata & vbCrLf, True)
        End If
    End Sub

    ''' <summary>
    ''' Adds a game install picked in a folder browser. The browser falls back to C:\Program Files
    ''' when the remembered path no longer exists.
    ''' </summary>
    Private Sub addbtn_Click(sender As System.Object, e As System.EventArgs) Handles addbtn.Click
        Dim ln, lo As Long
        Dim lm As String
        If Not Directory.Exists(Legbrowfold.SelectedPath) Then
            Legbrowfold.SelectedPath = "C:\Program Files"
        End If
        Dim result = Legbrowfold.ShowDialog()
        If result = DialogResult.OK Then
            Dim lop As String = Legbrowfold.SelectedPath & "\"
            ' A folder is accepted only if it holds Legacy.exe and a sol folder.
            If File.Exists(lop & "\Legacy.exe") And Directory.Exists(lop & "\sol") Then
                legedlst = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", "").Split(";"c)
                ' legedlst grows by one slot to take the new path, which is stored with a trailing
                ' backslash.
                ln = legedlst.GetLength(0)
                ReDim Preserve legedlst(ln)
                legedlst(ln) = lop
                lm = ""
                ' An empty first slot means no installs were stored, so the saved list becomes
                ' just the new path. Otherwise all slots are joined with semicolons: {"C:\G1\"}
                ' plus "C:\G2\" gives "C:\G1\;C:\G2\".
                If legedlst(0) = "" Then
                    lm = lop
                Else
                    Do Until lo = legedlst.GetLength(0)
                        If lm = "" Then
                            lm = legedlst(lo)
                        Else
                            lm = lm & ";" & legedlst(lo)
                        End If
                        lo = lo + 1
                    Loop
                End If
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", lm)
                Cboxdir.Items.Clear()
                CboxDirG.Items.Clear()
                Cboxdir.Items.AddRange(lm.Split(";"))
                CboxDirG.Items.AddRange(lm.Split(";"))
                ' Selecting the newly added install fires Cboxdir_SelectedIndexChanged, which
                ' rebuilds the file list for it.
                Cboxdir.SelectedIndex = Cboxdir.Items.Count - 1
            Else
                MsgBox("Ultimate Universe Mod Not Found in:" & vbCrLf & lop, MsgBoxStyle.Information)
            End If
        Else
            MsgBox("User Canceled selection no new install Added", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub delbtn_Click(sender As System.Object, e As System.EventArgs) Handles delbtn.Click
        Dim ll As MsgBoxResult = MsgBox("Are you sure you want to delete the " & vbCrLf & Cboxdir.Text & " ?", MsgBoxStyle.YesNo, "UUTools Remove Install from List")
        If ll = MsgBoxResult.Yes Then
            legedlst = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", "").Split(";"c)
            Dim linstls As String = ""
            Dim lcount As Long = 0
            Do Until lcount = legedlst.GetLength(0)
                ' Every stored path equal to the current selection is left out, so duplicates are
                ' removed too.
                If legedlst(lcount) <> Cboxdir.Text Then
                    If linstls = "" Then
                        linstls = legedlst(lcount)
                    Else
                        linstls = linstls & ";" & legedlst(lcount)
                    End If
                End If
                lcount = lcount + 1
            Loop
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", linstls)
            Cboxdir.Items.Clear()
            CboxDirG.Items.Clear()
            Cboxdir.Items.AddRange(linstls.Split(";"))
            CboxDirG.Items.AddRange(linstls.Split(";"))
            ' After a removal the first remaining install is selected, but only if any are left.
            If Cboxdir.Items.Count > 0 Then
                Cboxdir.SelectedIndex = 0
            End If
        Else
            MsgBox("User Clicked No, Install Not removed from the list", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub nmapbtn_Click(sender As Object, e As EventArgs) Handles nmapbtn.Click
        ' Moves forward only while the counter differs from the total and is not "New". The
        ' 1-based counter is passed unchanged as the zero-based index, so it addresses the next
        ' record: counter "2" gives index 2, the third record.
        If entrc.Text <> "New" And entrc.Text <> entrt.Text Then
            If MapTabs.SelectedTab.Equals(ExistingTab) Then
                mdisupd(mupdate1(dbfilen), entrc.Text)
            Else
                mdisupd(meupdate1(dbfilen), entrc.Text)
            End If
        End If
    End Sub
End Class
