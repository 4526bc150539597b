Imports System.Text
Public Class MainForm
    ''' <summary>
    ''' Caption text built from the application title, the version and a resource suffix; it titles
    ''' the form and most message boxes.
    ''' </summary>
    Dim utm As String = My.Application.Info.Title + " " + My.Application.Info.Version.ToString + My.Resources.vlet
    Dim objShell = CreateObject("WScript.Shell")
    Dim sfso = CreateObject("Scripting.FileSystemObject")
    ''' <summary>
    ''' Race display names, read once from the tool's registry key when the form is created. The
    ''' index of a name here matches the index of its odf file name in rodf.
    ''' </summary>
    Dim racelst() As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c)
    ''' <summary>
    ''' Odf file base names, one per race, in the same order as racelst. Race reading and writing
    ''' only run when both arrays are the same length and hold more than four entries. An empty
    ''' registry value splits to a single empty string, so it fails that check.
    ''' </summary>
    Dim rodf() As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Raceo6", "").Split(","c)
    ''' <summary>
    ''' When the registry value equals "True", message boxes show each computed slot table and each
    ''' file rewrite.
    ''' </summary>
    Dim rdbg As String
    ''' <summary>
    ''' Saved install folders from the semicolon-separated "Installs" value. Each entry ends in a
    ''' backslash, because paths are built by appending "odf\other\" directly.
    ''' </summary>
    Dim leginst() As String
    ''' <summary>
    ''' Semicolon-separated "InstallsEditor" list; adinbtn loads it, and addbtn needs it loaded
    ''' before it can append to it.
    ''' </summary>
    Dim legedlst() As String
    ''' <summary>
    ''' Used for the ASCII rewrite of odf files on installs that have a seventh race file.
    ''' </summary>
    Dim ascii As ASCIIEncoding = New System.Text.ASCIIEncoding()

    ''' <summary>
    ''' Returns the display name of the race whose odf holds "instantActionSlot = rnum", with no
    ''' further digit after it (so "= 10" is not slot 1). It scans
    ''' every race file from the last index to the first, skipping missing files. When several files
    ''' match, the lowest index wins because it is written last. If no file matches, it returns the
    ''' unset array entry. If the lists are invalid, it returns "NA".
    ''' </summary>
    Private Function rodfread(ByVal rnum As Integer) As String
        If racelst.Length = rodf.Length And racelst.Length > 4 And rodf.Length > 4 Then
            Dim odftxt As String
            Dim tempstr As String
            Dim rl As Integer
            ' VB sizes this with an upper bound of racelst.Length, so any rnum from 0 to
            ' racelst.Length is a valid index.
            Dim origlst(racelst.Length) As String
            rl = racelst.Length - 1
            tempstr = "instantActionSlot = "
            While Not rl = -1
                If System.IO.File.Exists(AvailableInstalls.SelectedItem & "odf\other\" & rodf(rl) & ".odf") Then
                    odftxt = My.Computer.FileSystem.ReadAllText(AvailableInstalls.SelectedItem & "odf\other\" & rodf(rl) & ".odf")
                    If RegularExpressions.Regex.IsMatch(odftxt, tempstr & rnum & "(?!\d)") Then
                        origlst(rnum) = racelst(rl)
                    End If
                End If
                rl = rl - 1
            End While
            rodfread = origlst(rnum)
        Else
            rodfread = "NA"
        End If
    End Function

''' <summary>
''' The "/team" switch shows the editor button and menu item. Adding "/edit" also opens MDbase and
''' hides this form through zero opacity and no taskbar entry, so the form stays loaded while
''' invisible.
''' </summary>
Private Sub LoadForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Environment.CommandLine.Contains("/team") Then
            EditBtn.Visible = True
            TeamEditorFormToolStripMenuItem.Visible = True
            If Environment.CommandLine.Contains("/edit") Then
                MDbase.Show()
                Me.Opacity = 0
                Me.ShowInTaskbar = False
            End If
        End If
        rdbg = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "rdbg", "")
        Me.Text = utm
        ' poplists may set SelectedIndex, which raises AvailableInstalls_Changed and fills the
        ' race combos. The racset call that follows can then select items in filled lists.
        poplists()
        racset()
    End Sub

    ''' <summary>
    ''' Stores the selected index for poplists to restore on the next start. A stored -1 (nothing
    ''' selected) passes poplists' range check and restores no selection.
    ''' </summary>
    Private Sub ClosingForm(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'saves selected install so its preselected when the edits are saved
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Selinst", AvailableInstalls.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Rebuilds the install list from the registry, restores the saved selection and disables the
    ''' race and launch groups when the list is empty.
    ''' </summary>
    Private Sub poplists()
        ' An empty registry value yields a one-element array holding an empty string, which the
        ' check below treats as no saved installs.
        leginst = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Installs", "").Split(";"c)
        'adds default install to list if it exists. often race lines get lost when people use an incompat utool
        'so this gives us  a known good install if we get caught in the loop of opening utool, question the install, then not
        'realizing its invalid, just buys a bit of time to figure out the issue
        AvailableInstalls.Items.Clear()
        ' The fixed default install folder is listed first whenever its probe file exists; it is
        ' never stored in the registry list.
        If System.IO.File.Exists("C:\Program Files\Bethesda Softworks\Star Trek Legacy\odf\ships\F_Galaxy_CJ.odf") Then
            AvailableInstalls.Items.Add("C:\Program Files\Bethesda Softworks\Star Trek Legacy\")
        End If
        ' In VB, a string compared to Nothing equals an empty string, so this detects an empty
        ' registry list. Delete is disabled because only registry entries can be removed.
        If leginst(0) = Nothing Then
            Button1.Enabled = False
        Else

            ' AvailableInstalls is sorted, so indexes follow alphabetical order; the saved Selinst
            ' index refers to that sorted position.
            AvailableInstalls.Items.AddRange(leginst)
            Button1.Enabled = True
        End If
        ' Falls back to the first item when the saved index is out of range. For example, Selinst
        ' 3 with three items gives 4 > 3 and selects index 0, while Selinst 2 with three items
        ' restores index 2.
        If CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Selinst", 0)) + 1 > AvailableInstalls.Items.Count Then
            If AvailableInstalls.Items.Count > 0 Then AvailableInstalls.SelectedIndex = 0
        Else
            If AvailableInstalls.Items.Count > 0 Then AvailableInstalls.SelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Selinst", 0)
        End If

        If AvailableInstalls.Items.Count = 0 Then
            Multibox.Enabled = False
            OneOnBox.Enabled = False
            LaunchBox.Enabled = False
            Label7.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Each rodfread call rereads every race file, so slot 0 is scanned twice here.
    ''' </summary>
    Private Sub racset()
    'shows current UU race allocation for selected install
        If racelst.Length = rodf.Length And racelst.Length > 4 And rodf.Length > 4 Then
            Label6.Text = rodfread(0)
            Race0.SelectedItem = rodfread(0)
            Race1.SelectedItem = rodfread(1)
            Race2.SelectedItem = rodfread(2)
            Race3.SelectedItem = rodfread(3)
        Else
            MsgBox("Race entries have just been reset close the UUTools and reopen them", MsgBoxStyle.OkOnly, "UTools Support Message")
        End If
    End Sub

    Private Sub Menu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The help menu items all open the same Help form and only pick different tab indexes.
    ''' </summary>
    Private Sub Menu_Mapdatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapdataToolStripMenuItem.Click
        Help.Show()
        Help.TabControl1.SelectedIndex = 0
    End Sub

    Private Sub Menu_UUControls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UUControlsToolStripMenuItem.Click
        Help.Show()
        Help.TabControl1.SelectedIndex = 2
    End Sub

    Private Sub Menu_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        AboutBox1.Show()
    End Sub

    Private Sub Menu_UUReadmes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UUReadmesToolStripMenuItem1.Click
        Help.Show()
        Help.TabControl1.SelectedIndex = 1
    End Sub

    Private Sub Menu_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UUToolHelpToolStripMenuItem.Click
        Help.Show()
        Help.TabControl1.SelectedIndex = 4
    End Sub

    ''' <summary>
    ''' Builds a table of new slot numbers indexed by race (the index into racelst) and passes it to
    ''' rline. The four chosen races get slots 0 to 3, and every other race gets one of the
    ''' remaining slots.
    ''' </summary>
    Private Sub MultiRace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim rdba() As Integer
        Dim trdb() As Integer
        Dim str1 As String
        Dim str2() As String
        Dim sol As Integer
        str1 = Race0.SelectedItem & "," & Race1.SelectedItem & "," & Race2.SelectedItem & "," & Race3.SelectedItem
        ReDim trdb(3)
        str2 = str1.Split(","c)
        ' IndexOf returns -1 for a name not in racelst, such as an empty combo.
        trdb(0) = Array.IndexOf(racelst, str2(0))
        trdb(1) = Array.IndexOf(racelst, str2(1))
        trdb(2) = Array.IndexOf(racelst, str2(2))
        trdb(3) = Array.IndexOf(racelst, str2(3))
        ' Sorts the race indexes ascending and carries the names along. As a result, the chosen
        ' races take slots 0 to 3 in race-list order, not in combo order.
        Array.Sort(trdb, str2)
        ' Because the indexes are sorted, any duplicate shows up as two equal entries; an empty
        ' combo gives -1, which sorts first, and is caught here too.
        If trdb(0) = -1 Or trdb(0) = trdb(1) Or trdb(0) = trdb(2) Or trdb(0) = trdb(3) Or trdb(1) = trdb(2) Or trdb(1) = trdb(3) Or trdb(2) = trdb(3) Then 'control for instant action duplicates
            MsgBox("Duplicate Races Selected. Choose Unique Races for Each Box!")
        Else
            ' Without a seventh race file, the install counts as a six-race install, and only
            ' indexes 0 to 5 are accepted.
            If Not System.IO.File.Exists(AvailableInstalls.SelectedItem & "odf\other\" & rodf(6) & ".odf") Then
                If trdb(0) > 5 Or trdb(1) > 5 Or trdb(2) > 5 Or trdb(3) > 5 Then
                    MsgBox("You have selected a Race higher than 6 for a 6 Race UU Install.  Please select again.")
                    Exit Sub
                End If
            End If
            ' The upper bound is racelst.Length, so the last element stays 0 and is never marked
            ' -1.
            ReDim rdba(racelst.Length)
            While sol <> racelst.Length
                rdba(sol) = -1
                sol = sol + 1
            End While
            ' The array is sorted and has no duplicates, so IndexOf gives each chosen race its
            ' position k, and that race gets slot k.
            rdba(trdb(0)) = Array.IndexOf(trdb, trdb(0))
            rdba(trdb(1)) = Array.IndexOf(trdb, trdb(1))
            rdba(trdb(2)) = Array.IndexOf(trdb, trdb(2))
            rdba(trdb(3)) = Array.IndexOf(trdb, trdb(3))
            ' Gives each unmarked race the next lower free slot, working downward from the top.
            ' For 12 races with chosen indexes 0, 2, 5 and 7, the table becomes
            ' 0,4,1,5,6,2,7,3,8,9,10,11.
            sol = racelst.Length
            Dim i As Integer
            i = sol
            While (i <> -1)
                If rdba(i) = -1 Then
                    rdba(i) = sol - 1
                    sol = sol - 1
                End If
                i = i - 1
            End While
            If System.IO.File.Exists(AvailableInstalls.SelectedItem & "odf\other\" & rodf(6) & ".odf") Then
                If rdbg = "True" Then
                    MsgBox(rdba(0) & ", " _
                                      & rdba(1) & ", " _
                                      & rdba(2) & ", " _
                                      & rdba(3) & ", " _
                                      & rdba(4) & ", " _
                                      & rdba(5) & ", " _
                                      & rdba(6) & ", " _
                                      & rdba(7) & ", " _
                                      & rdba(8) & ", " _
                                      & rdba(9) & ", " _
                                      & rdba(10) & ", " _
                                      & rdba(11))
                End If
            Else
                If rdbg = "True" Then
                    MsgBox(rdba(0) & ", " _
                                   & rdba(1) & ", " _
                                   & rdba(2) & ", " _
                                   & rdba(3) & ", " _
                                   & rdba(4) & ", " _
                                   & rdba(5))
                End If
            End If
            ' rline reads rdba(i) as the new slot for the race whose file is rodf(i).
            rline(rodf, rdba)

        End If
    End Sub

    ''' <summary>
    ''' Removes the selected path from the registry list and repopulates. Selecting the fixed
    ''' default install removes nothing, since that folder is not in leginst.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dmsg As MsgBoxResult
        Dim ttlst As String
        Dim i As Long

        dmsg = MsgBox("Are you sure you want to delete the " & vbNewLine & _
                      AvailableInstalls.SelectedItem & " ?", MsgBoxStyle.YesNo, utm & " Remove Install from List")
        If dmsg = MsgBoxResult.Yes Then
            ttlst = ""
            ' Skips every entry equal to the selection, so duplicate copies are all dropped, and
            ' rejoins the rest with semicolons.
            While i <> leginst.GetLength(0)
                If Not leginst(i) = AvailableInstalls.SelectedItem Then
                    If ttlst = "" Then
                        ttlst = leginst(i)
                    Else
                        ttlst = ttlst & ";" & leginst(i)
                    End If
                End If
                i = i + 1
            End While
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Installs", ttlst)
            poplists()
        Else
            MsgBox("User Clicked No, Install Not removed from the list", MsgBoxStyle.Information, utm)
        End If
    End Sub

    Private Sub About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        AboutBox1.Show()
    End Sub

    Private Sub Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rewrites the slot line in each race odf. race(i) is the file name and ias(i) is the new slot
    ''' for that race. It processes six files, or every race when a seventh race file exists, and
    ''' then refreshes the displayed allocation.
    ''' </summary>
    Private Sub rline(ByVal race() As String, ByVal ias() As Integer)
        Dim i As Long
        Dim tempstr As String
        Dim bodf As String
        Dim xodf As Long
        Dim ektext As String
        tempstr = "instantActionSlot = "
        i = 0
        xodf = 6
        If System.IO.File.Exists(AvailableInstalls.SelectedItem & "odf\other\" & rodf(6) & ".odf") Then
            xodf = racelst.Length
        End If
        While Not (i = xodf)
            If System.IO.File.Exists(AvailableInstalls.SelectedItem & "odf\other\" & race(i) & ".odf") Then
                bodf = My.Computer.FileSystem.ReadAllText(AvailableInstalls.SelectedItem & "odf\other\" & race(i) & ".odf")
                Dim k As Integer
                ' Searching downward finds the highest slot number present first. This keeps, for
                ' example, "= 1" from matching inside a file whose slot is 12. If no slot text is
                ' found, k ends at -1, the replace changes nothing, and the file is still
                ' rewritten.
                k = 20 'start at 20 and decrease till we find the current instant action slot number to replace
                While Not k = -1
                    If bodf.Contains(tempstr & k) Then
                        Exit While
                    Else
                        k = k - 1
                    End If
                End While
                ' Replaces every occurrence of the found slot text. For example, a file with
                ' "instantActionSlot = 3" and ias(i) = 7 ends up with "instantActionSlot = 7".
                ektext = bodf.Replace(tempstr & k, tempstr & ias(i))
                ' Installs with a seventh race file are written as ASCII; six-race installs use
                ' WriteAllText's default encoding and overwrite the file.
                If System.IO.File.Exists(AvailableInstalls.SelectedItem & "odf\other\" & rodf(6) & ".odf") Then
                    If rdbg = "True" Then MsgBox("Writing Ascii " & race(i) & ".odf from " & k & " to " & ias(i))
                    My.Computer.FileSystem.WriteAllText(AvailableInstalls.SelectedItem & "odf\other\" & race(i) & ".odf", ektext, False, ascii)
                Else
                    If rdbg = "True" Then MsgBox("Writing Unicode " & race(i) & ".odf from " & k & " to " & ias(i))
                    My.Computer.FileSystem.WriteAllText(AvailableInstalls.SelectedItem & "odf\other\" & race(i) & ".odf", ektext, False)
                End If
            Else
                ' A missing file is reported, and the loop goes on with the next race.
                MsgBox(AvailableInstalls.SelectedItem & "odf\other\" & race(i) & ".odf" & " is Missing")
            End If
            i = i + 1
        End While
        If System.IO.Directory.Exists(AvailableInstalls.SelectedItem & "odf\other\") Then
            racset()
        End If

    End Sub


    ''' <summary>
    ''' Starts from an identity table and swaps the chosen race with race 0. Choosing index 3 gives
    ''' akrdb(0)=3 and akrdb(3)=0, so race 3 moves to slot 0 and race 0 takes slot 3.
    ''' </summary>
    Private Sub OneonRace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim a As Integer
        Dim akrdb() As Integer
        ReDim akrdb(racelst.Length)
        While Not a = racelst.Length
            akrdb(a) = a
            a = a + 1
        End While
        akrdb(0) = Array.IndexOf(racelst, racedd.SelectedItem)
        akrdb(Array.IndexOf(racelst, racedd.SelectedItem)) = 0
        rline(rodf, akrdb)

    End Sub

    ''' <summary>
    ''' Identity table: race i goes back to slot i for every race.
    ''' </summary>
    Private Sub RDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim rdba() As Integer
        Dim sol As Integer
        ReDim rdba(racelst.Length)
        While sol <> racelst.Length
            rdba(sol) = sol
            sol = sol + 1
        End While
        rline(rodf, rdba)

    End Sub

    ''' <summary>
    ''' Returns the chat browser to the page set as its start address in the designer.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        WebBrowser1.Navigate(My.Settings.ChatUrl)
    End Sub

    ''' <summary>
    ''' Lets the user pick a folder and saves it to "Installs" when uucheck returns 1 or 2 for it.
    ''' It grows leginst by one, rejoins the list with semicolons and repopulates.
    ''' </summary>
    Private Sub adinbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles adinbtn.Click
        Dim outr As Integer
        Dim ttinst As String
        Dim balbrs As String
        Dim ttr As Long
        Dim tll As Long
        legedlst = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", "").Split(";"c)
        ' A saved dialog path that no longer exists would leave the dialog without a valid start
        ' folder, so the dialog starts in Program Files instead.
        If Not System.IO.Directory.Exists(LegBrowFold.SelectedPath) Then
            LegBrowFold.SelectedPath = "c:\Program Files"
        End If
        outr = LegBrowFold.ShowDialog()
        If outr = System.Windows.Forms.DialogResult.OK Then
            ttinst = LegBrowFold.SelectedPath & "\"
            If uucheck(ttinst) = 2 Or uucheck(ttinst) = 1 Then
                ttr = leginst.GetLength(0)
                ReDim Preserve leginst(ttr)
                leginst(ttr) = ttinst
                balbrs = ""
                ' With no saved installs, leginst(0) is the empty placeholder, so the new path
                ' alone becomes the list and no leading separator is written.
                If leginst(0) = "" Then
                    balbrs = ttinst
                    GoTo skip
                End If
                While tll <> leginst.GetLength(0)
                    If balbrs = "" Then
                        balbrs = leginst(tll)
                    Else
                        balbrs = balbrs & ";" & leginst(tll)
                    End If
                    tll += 1
                End While
skip:
                ' The fixed default folder is always listed by poplists, so it is never written to
                ' the registry.
                If Not ttinst = "C:\Program Files\Bethesda Softworks\Star Trek Legacy\" Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Installs", balbrs)
                    poplists()
                Else
                    MsgBox("Selected Install Already on the List", MsgBoxStyle.Information, utm)
                End If
            Else
                MsgBox("Ultimate Universe Mod Not Found in:" & vbNewLine & ttinst, MsgBoxStyle.Information, utm)
            End If
        Else
            MsgBox("User Canceled selection no new install Added", MsgBoxStyle.Information, utm)
        End If
    End Sub

    ''' <summary>
    ''' Starts Legacy1.exe when Leg10c is checked, otherwise Legacy.exe. The working directory is
    ''' switched to the install folder for the launch and then restored.
    ''' </summary>
    Private Sub LLegBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LLegBtn.Click
        Dim lstr As String
        Dim prevdir As String
        lstr = ""
        If Leg10c.Checked = True Then lstr = "1"
        prevdir = CurDir()
        ChDir(AvailableInstalls.SelectedItem)
        Shell(AvailableInstalls.SelectedItem & "\Legacy" & lstr & ".exe")
        ChDir(prevdir)
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including those made by poplists. It sets the status label
    ''' and group availability from uucheck, refills the race combos from a fresh registry read,
    ''' normalises the hud files and redisplays the current races.
    ''' </summary>
    Private Sub AvailableInstalls_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvailableInstalls.SelectedValueChanged
        Dim tpth As String
        tpth = AvailableInstalls.SelectedItem & "ui\hud\hud."
        Leg10c.Visible = False
        If uucheck(0) < 3 Then 'check first box to determine if valid uu
            Label7.Text = "Valid UU Install Selected"
            Multibox.Enabled = True
            OneOnBox.Enabled = True
            LaunchBox.Enabled = True
            ' Leg10c is offered only when uucheck gives 1 and the "/team" switch is present; in
            ' every other valid case the box is unchecked.
            If uucheck(0) = 1 And Environment.CommandLine.Contains("/team") Then
                Leg10c.Visible = True
            Else
                Leg10c.Checked = False
            End If
            racedd.Items.Clear()
            Race0.Items.Clear()
            Race1.Items.Clear()
            Race2.Items.Clear()
            Race3.Items.Clear()
            racedd.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
            Race0.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
            Race1.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
            Race2.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
            Race3.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
            Dim i As Integer
            ' Removes races whose odf is missing from the single-race combo. It walks from the end
            ' so RemoveAt does not shift unvisited items. Index 0 is never checked, so
            ' SelectedIndex 0 below always exists.
            i = racedd.Items.Count - 1
            While Not i = 0
                If Not System.IO.File.Exists(AvailableInstalls.SelectedItem & "\odf\other\" & rodf(i) & ".odf") Then
                    racedd.Items.RemoveAt(i)
                End If
                i = i - 1
            End While
            racedd.SelectedIndex = 0

            ' Leaves hud.xml as the single hud file. A .uum file is handled before a .zip file, so
            ' when both exist, the .uum becomes the .xml and the .zip is deleted.
            If System.IO.File.Exists(tpth & "uum") And System.IO.File.Exists(tpth & "xml") Then 'check if both xml and uum exist and delete one if so
                sfso.DeleteFile(tpth & "uum")
            End If
            If System.IO.File.Exists(tpth & "uum") And Not System.IO.File.Exists(tpth & "xml") Then
                sfso.MoveFile(tpth & "uum", tpth & "xml")
            End If

            If System.IO.File.Exists(tpth & "zip") And Not System.IO.File.Exists(tpth & "xml") Then ' scir u12 no xml fix
                sfso.MoveFile(tpth & "zip", tpth & "xml")
            End If

            If System.IO.File.Exists(tpth & "xml") And System.IO.File.Exists(tpth & "zip") Then ' clean up
                sfso.DeleteFile(tpth & "zip")
            End If 'end clean up code

        Else
            Label7.Text = "Invalid UU Install Selected"
            Multibox.Enabled = False
            OneOnBox.Enabled = False
            LaunchBox.Enabled = False
        End If
        ' Runs after the combos are refilled, so the slot names can be selected in them.
        racset()

    End Sub

    ''' <summary>
    ''' Opens the selected install folder in Explorer, only when both the Explorer executable and
    ''' the folder exist.
    ''' </summary>
    Private Sub AvailableInstalls_Doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvailableInstalls.DoubleClick
        Dim fwin As String
        Dim prevdir As String
        fwin = "c:\windows\explorer.exe"
        If System.IO.File.Exists(fwin) And System.IO.Directory.Exists(AvailableInstalls.SelectedItem) Then
            prevdir = CurDir()
            ChDir(AvailableInstalls.SelectedItem)
            Shell("c:\windows\explorer.exe " & AvailableInstalls.SelectedItem)
            ChDir(prevdir)
        End If
    End Sub

    ''' <summary>
    ''' Accepts a folder containing Legacy.exe and a sol subfolder, appends it to legedlst and saves
    ''' "InstallsEditor". legedlst is Nothing until adinbtn has loaded it.
    ''' </summary>
    Private Sub addbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim outr As Integer
        Dim ttinst As String
        Dim balbrs As String
        Dim ttr As Long
        Dim tll As Long
        If Not System.IO.Directory.Exists(LegBrowFold.SelectedPath) Then
            LegBrowFold.SelectedPath = "C:\Program Files"
        End If
        outr = LegBrowFold.ShowDialog()
        If outr = System.Windows.Forms.DialogResult.OK Then
            ttinst = LegBrowFold.SelectedPath & "\"
            If System.IO.File.Exists(ttinst & "\Legacy.exe") And System.IO.Directory.Exists(ttinst & "\sol") Then
                ttr = legedlst.GetLength(0)
                ReDim Preserve legedlst(ttr)
                legedlst(ttr) = ttinst
                balbrs = ""
                If legedlst(0) = "" Then
                    balbrs = ttinst
                    GoTo skip
                End If
                While tll <> legedlst.GetLength(0)
                    If balbrs = "" Then
                        balbrs = legedlst(tll)
                    Else
                        balbrs = balbrs & ";" & legedlst(tll)
                    End If
                    tll += 1
                End While
skip:
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", balbrs)
                poplists()
            Else
                MsgBox("Ultimate Universe Mod Not Found in:" & vbNewLine & ttinst, MsgBoxStyle.Information, utm)
            End If
        Else
            MsgBox("User Canceled selection no new install Added", MsgBoxStyle.Information, utm)
        End If
    End Sub

    Private Sub EditBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditBtn.Click
        MDbase.Show()
    End Sub

    Private Sub TeamEditorFormToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TeamEditorFormToolStripMenuItem.Click
        MDbase.Show()
    End Sub

    Private Sub Default2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Default2.Click
        Dim rdba() As Integer
        Dim sol As Integer
        ReDim rdba(racelst.Length)
        While sol <> racelst.Length
            rdba(sol) = sol
            sol = sol + 1
        End While
        rline(rodf, rdba)

    End Sub

    ''' <summary>
    ''' Launches the game executable with the quoted map name from SMap as its argument, only when
    ''' the executable exists; lmap is always empty.
    ''' </summary>
    Private Sub LSkirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LSkirm.Click
        Dim lstr As String
        Dim lmap As String
        Dim prevdir As String
        lstr = ""
        lmap = ""
        If Leg10c.Checked = True Then lstr = "1"
        prevdir = CurDir()
        If System.IO.File.Exists(AvailableInstalls.SelectedItem & "\Legacy" & lstr & ".exe") Then
            ChDir(AvailableInstalls.SelectedItem)
            Shell(AvailableInstalls.SelectedItem & "\Legacy" & lstr & ".exe" & lmap & " " & ChrW(34) & SMap.Text & ChrW(34))
            ChDir(prevdir)
        End If
    End Sub

    ''' <summary>
    ''' Reads a fixed data file and shows the byte at the offset typed in ST1 (converted from its
    ''' text) in decimal and hex, along with the file length and the byte at a fixed offset.
    ''' </summary>
    Private Sub SSkirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSkirm.Click
        Dim T1 As String
        T1 = ST1.Text
        If Not T1 = "" Then
            Dim b() As Byte
            b = System.IO.File.ReadAllBytes("D:\xvi32\stl17S.dsl")
            MsgBox("Byte:" & b(T1) & " Hex:" & Hex(b(T1)) & " Byte Length:" & b.Length & " " & b(58000))
        End If
    End Sub

    ''' <summary>
    ''' Copies the same fixed data file byte for byte to another fixed path, overwriting it.
    ''' </summary>
    Private Sub RSkirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RSkirm.Click
        Dim b() As Byte
        b = System.IO.File.ReadAllBytes("D:\xvi32\stl17S.dsl")
        My.Computer.FileSystem.WriteAllBytes("D:\stl17S.dsl", b, False)
    End Sub

End Class
