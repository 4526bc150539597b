Imports Microsoft.VisualBasic.FileIO
Imports System.Text
Imports Microsoft.Win32

Partial Public Class MDbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the edit fields from record number ent (zero-based) of lup, where records are
    ''' separated by ";" and fields by "`". A record is shown only if its first field is not "none"
    ''' and it has at least 16 fields (upper bound above 14), so index 15 exists. The 17th field
    ''' (index 16) is optional and fills EMRace. entrt gets the total record count and entrc the
    ''' one-based position, so ent = 0 shows "1". When the record is rejected, only the fields are
    ''' cleared; entrc and entrt keep their old values.
    ''' </summary>
    Private Sub mdisupd(ByVal lup As String, ByVal ent As Integer)
        Dim lupn() As String
        Dim lupi() As String
        lupn = lup.Split(";")
        lupi = lupn(ent).Split("`")
        If lupi(0) <> "none" And lupi.GetUpperBound(0) > 14 Then
            entrt.Text = lupn.Length
            EMName.Text = lupi(0)
            EMSize.Text = lupi(1)
            EPlayers.Text = lupi(2)
            EAIShips.Text = lupi(3)
            EStation.Text = lupi(4)
            ENebulas.Text = lupi(5)
            ELag.Text = lupi(6)
            EMHero.Text = lupi(7)
            EAuthor.Text = lupi(8)
            EDesc.Text = lupi(9)
            EFilename.Text = lupi(10)
            EMDate.Text = lupi(11)
            EMImage.Text = lupi(12)
            EMNShips.Text = lupi(13)
            EMCps.Text = lupi(14)
            EMType.Text = lupi(15)
            If lupi.GetUpperBound(0) > 15 Then
                EMRace.Text = lupi(16)
            Else
                EMRace.Text = ""
            End If
            entrc.Text = ent + 1
        Else 'Allows editing of a blank or invalid entry
            EMName.Text = ""
            EMSize.Text = ""
            EPlayers.Text = ""
            EAIShips.Text = ""
            EStation.Text = ""
            ENebulas.Text = ""
            ELag.Text = ""
            EMType.Text = ""
            EAuthor.Text = ""
            EDesc.Text = ""
            EMDate.Text = ""
            EMImage.Text = ""
            EMNShips.Text = ""
            EMCps.Text = ""
            EMHero.Text = ""
            EFilename.Text = ""
            EMRace.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Steps back one record from whichever tab is active. Because entrc holds the one-based
    ''' position, entrc - 2 is the zero-based index of the previous record: if entrc is "3", index 1
    ''' is loaded. This is the second record, and mdisupd then sets entrc to "2". On record 1
    ''' and on a "New" entry nothing happens.
    ''' </summary>
    Private Sub pmapbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pmapbtn.Click
        If entrc.Text <> "New" AndAlso entrc.Text <> 1 Then
            If MapTabs.SelectedTab.Equals(ExistingTab) Then
                ' mupdate1 feeds the existing-maps tab and meupdate1 the other tab. Both are given
                ' the catalogue path and must return the same ";"- and "`"-joined format that
                ' mdisupd splits.
                mdisupd(mupdate1(dbfilen), entrc.Text - 2)
            Else
                mdisupd(meupdate1(dbfilen), entrc.Text - 2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a blank entry. entrc is set to "New", which the delete button checks so that an
    ''' unsaved entry is not deleted. The name or filename is then pre-filled from the current list
    ''' selection, depending on the tab.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        entrc.Text = "New"
        EMName.Text = ""
        EMSize.Text = ""
        EPlayers.Text = ""
        EAIShips.Text = ""
        EStation.Text = ""
        ENebulas.Text = ""
        ELag.Text = ""
        EMType.Text = ""
        EAuthor.Text = ""
        EDesc.Text = ""
        EMDate.Text = ""
        EMImage.Text = ""
        EMNShips.Text = ""
        EMCps.Text = ""
        EMHero.Text = ""
        EFilename.Text = ""
        EMRace.Text = ""
        If MapTabs.SelectedTab.Equals(ExistingTab) Then
            EMName.Text = MLBox1.SelectedItem
        Else
            EFilename.Text = lstfiles.SelectedItem
        End If

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim result As Integer = MsgBox("Do you really want to Delete this record?", MsgBoxStyle.YesNo, _
                                       "UU Database Editor Delete Confirmation")
        ' Deletion needs three things: a Yes answer, an entry that is not "New", and a non-empty
        ' name. Any failed condition gives the same cancel message.
        If result = vbYes And entrc.Text <> "New" And EMName.Text <> "" Then
            ' Passes an empty record to updmentry for the current entry, then refreshes MLBox1 so
            ' the list no longer shows it.
            updmentry("")
            mlbox1_refresh()
        Else
            MsgBox("Delete Canceled by user or Entry was ""New/Empty""")
        End If
    End Sub

    ''' <summary>
    ''' Picks the filter list file. On OK its path is stored in the registry value
    ''' fltrmlst, and the text box is updated.
    ''' </summary>
    Private Sub fltrbrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fltrbrow.Click
        OpenFileDialog1.Filter = "Text files (*.txt)|*.txt| All files (*.*)|*.*"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "fltrmlst", OpenFileDialog1.FileName)
            ' Setting this text raises fltrmlstb_TextChanged, which loads the chosen file into the
            ' editor.
            fltrmlstb.Text = OpenFileDialog1.FileName
        Else
            MsgBox("User Canceled or selected an invalid File no change made")
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change of the path box, including typing. The file is loaded only when the
    ''' typed path names an existing file. Otherwise the editor text is left as it was and only the
    ''' status label changes.
    ''' </summary>
    Private Sub fltrmlstb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fltrmlstb.TextChanged
        If IO.File.Exists(fltrmlstb.Text) Then
            fltrmlstt.Text = My.Computer.FileSystem.ReadAllText(fltrmlstb.Text)
            FExist.Text = "File Exists"
        Else
            FExist.Text = "File Doesn't Exist"
        End If

    End Sub

    ''' <summary>
    ''' Writes the editor text back to the path in the box, with append set to False, so the file is
    ''' replaced whole.
    ''' </summary>
    Private Sub mfltrsav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mfltrsav.Click
        My.Computer.FileSystem.WriteAllText(fltrmlstb.Text, fltrmlstt.Text, False)
    End Sub

    ''' <summary>
    ''' Picks a map image and keeps only its base name for EMImage. Everything up to the last "\" (or
    ''' "/") is removed, then the last four characters. For example, C:\Game\Campaign\Legacy\map01.dds
    ''' becomes map01.dds, then map01. A three-letter extension is assumed.
    ''' </summary>
    Private Sub imgbrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgbrow.Click
        OpenFileDialog1.Filter = "Image Files (*.dds, *.jpg, *.bmp)|*.dds;*.jpg;*.bmp|All files (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = Cboxdir.Text & "Campaign\Legacy\"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            Dim filename As String
            Dim slash As Integer
            slash = OpenFileDialog1.FileName.LastIndexOfAny({"\"c, "/"c})
            filename = OpenFileDialog1.FileName.Remove(0, slash + 1)
            EMImage.Text = filename.Remove(filename.Length - 4, 4)
        Else : MsgBox("Selection Canceled")
        End If
    End Sub
    ''' <summary>
    ''' Picks a hero ship ODF under odf\ships. Only the directory is stripped, so the extension
    ''' stays: ...\ships\fed_hero.odf gives fed_hero.odf.
    ''' </summary>
    Private Sub herobrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles herobrow.Click
        OpenFileDialog1.Filter = "ODF Files (*.odf)|*.odf|All files (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = Cboxdir.Text & "odf\ships\"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            Dim slash As Integer
            slash = OpenFileDialog1.FileName.LastIndexOfAny({"\"c, "/"c})
            EMHero.Text = OpenFileDialog1.FileName.Remove(0, slash + 1)
        Else : MsgBox("Selection Canceled")
        End If
    End Sub
    ''' <summary>
    ''' Picks an XML file and keeps just its file name. Unlike the image browse, the start folder is
    ''' built from Cboxdir.SelectedItem rather than Cboxdir.Text.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        OpenFileDialog1.Filter = "XML Files (*.xml)|*.xml|All files (*.*)|*.*"
        OpenFileDialog1.InitialDirectory = Cboxdir.SelectedItem & "Campaign\Legacy\"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        If result = DialogResult.OK Then
            Dim slash As Integer
            slash = OpenFileDialog1.FileName.LastIndexOfAny({"\"c, "/"c})
            XMLFilen.Text = OpenFileDialog1.FileName.Remove(0, slash + 1)
        Else : MsgBox("Selection Canceled")
        End If
    End Sub
    ''' <summary>
    ''' Chooses the output folder used by the XML and web CSV generators. A trailing "\" is added so
    ''' that file names can be appended directly, and the folder is saved in the registry as gendir.
    ''' </summary>
    Private Sub GenLoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GenLoc.Click
        Dim result As DialogResult
        Legbrowfold.RootFolder = Environment.SpecialFolder.MyComputer
        Legbrowfold.ShowNewFolderButton = True
        result = Legbrowfold.ShowDialog
        If result = DialogResult.OK Then
            XMLBox.Text = Legbrowfold.SelectedPath & "\"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "gendir", XMLBox.Text)
        Else
            MsgBox("User Canceled or selected an invalid File no change made")
        End If
        ' The new-folder button is turned back off whatever the dialog result, so other users of
        ' Legbrowfold see it hidden.
        Legbrowfold.ShowNewFolderButton = False

    End Sub

    ''' <summary>
    ''' Keeps Cboxdir on the same index as CboxDirG. The two combo boxes must therefore hold their
    ''' directory lists in the same order.
    ''' </summary>
    Private Sub CboxDirG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboxDirG.SelectedIndexChanged
        Cboxdir.SelectedIndex = CboxDirG.SelectedIndex
    End Sub

    ''' <summary>
    ''' Saves the typed filter list path to the registry without opening a dialog.
    ''' </summary>
    Private Sub Savefltb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savefltb.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "fltrmlst", fltrmlstb.Text)
    End Sub

    ''' <summary>
    ''' Stores the catalogue path from dbfile in the registry value MDbase.
    ''' </summary>
    Private Sub Savecsvb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Savecsvb.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "MDbase", dbfile.Text)
    End Sub

    ''' <summary>
    ''' Hands the catalogue path and the selected map type to flst1.
    ''' </summary>
    Private Sub XmlGg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XmlGg.Click
        flst1(dbfilen, MType.Text)

    End Sub

    'Label Map xml Name_en.xml Button
    Private Sub LXmlGb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LXmlGb.Click
        ' Builds LabelMap_EN.xml in the output folder. The resource LMaptop is written first,
        ' which replaces any existing file, then one entry line per map is appended, then LMapbot.
        ' All writes use ASCII encoding.
        Dim s As String
        Dim rows() As String
        Dim fields() As String
        Dim row As String
        Dim dbtext As String
        Const RowSplit As Char = ";"c
        Const FieldSplit As Char = "`"c
        ' Multilist is the comma-joined multiplayer type list saved by MRSavBtn.
        Dim multilist As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "")

        'Creates the xml file begining
        My.Computer.FileSystem.WriteAllText(XMLBox.Text & "LabelMap_EN.xml", My.Resources.LMaptop, False, ascii)
        ' Reads database
        dbtext = mdbdata(dbfilen)
        ' Splits the database into an array for each line in the Database
        rows = dbtext.Split({RowSplit}, StringSplitOptions.RemoveEmptyEntries)
        'Splits each line of the database into its parts based on the delimiter ` 
        'Skips map types that are in the multiplayer list.
        For Each row In rows
            fields = row.Split(FieldSplit)
            ' The type must equal one of the list's entries: with "Deathmatch,Coopwave,Conquest",
            ' a type of "Coop" or an empty type is kept.
            If Not multilist.Split(","c).Contains(fields(15)) Then
                ' Field 10 becomes the id suffix and field 0 the label, both escaped for XML. For
                ' fields m01 and Alpha the line is <Entry id="mission_selectm01">Alpha</Entry>.
                s = String.Format("    <Entry id=""mission_select{0}"">{1}</Entry>" & vbCrLf, Security.SecurityElement.Escape(fields(10)), Security.SecurityElement.Escape(fields(0)))
                My.Computer.FileSystem.WriteAllText(XMLBox.Text & "LabelMap_EN.xml", s, True, ascii)
            End If
        Next row
        'Writes the xml file end
        My.Computer.FileSystem.WriteAllText(XMLBox.Text & "LabelMap_EN.xml", My.Resources.LMapbot, True, ascii)
    End Sub
    ''' <summary>
    ''' Reads the CSV catalogue into one string. Rows are joined by ";" and each row's fields by
    ''' "`", and every generator and the repair button then splits this string. The mdbread list box
    ''' is used as the store, so its items hold the parsed rows after the call.
    ''' </summary>
    Function mdbdata(ByVal dbf As String)
        ' Stays an empty string when no rows are collected, which callers split into no rows.
        Dim rtdata As Object = ""
        If System.IO.File.Exists(dbf) Then
            ' The list is cleared only when the file exists. For a missing file, the rows from the
            ' previous read are returned again.
            mdbread.Items.Clear()
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(dbf)
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            Dim fields As String()
            'Loop through the parser and do things with the fields.
            Dim currentField As Object
            While Not parser.EndOfData
                Try
                    'Read in the CSV Fields
                    fields = parser.ReadFields()
                    For Each currentField In fields
                        'skip top line of csv
                        If fields(0) <> "Map Name" And Not mdbread.Items.Contains(Join(fields, "`")) Then
                            mdbread.Items.Add(Join(fields, "`"))
                        End If
                    Next
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' A line the parser cannot split is reported, and the loop goes on to the next
                    ' ReadFields call.
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
        End If
        Dim i As Integer
        ' The first item becomes the result and each later item is appended after a ";". Rows A
        ' and B give "A;B".
        For Each item As Object In mdbread.Items
            If i = 0 Then
                rtdata = item
                i = 1
            Else
                rtdata = rtdata + ";" + item
            End If
        Next
        Return rtdata
    End Function

    ''' <summary>
    ''' Writes UUMaps.csv for the web into the output folder. Each catalogue row is re-quoted as in
    ''' the repair button and then reduced to selected columns. The first row written replaces the
    ''' file and later rows are appended.
    ''' </summary>
    Private Sub MDGb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDGb.Click
        Dim rows() As String
        Dim row As String
        Dim fields() As String
        Dim csvline As String
        Dim Quote As String = """"
        Dim TwoQuotes As String = """"""
        Dim rpe As Integer
        Dim I As Integer
        Const Comma As Char = ","c
        Const RowSplit As Char = ";"c
        Const FieldSplit As Char = "`"c
        Dim dbtext As String
        ' Reads database
        dbtext = mdbdata(dbfilen)
        ' Splits the database into an array on each line in the Database
        rows = dbtext.Split({RowSplit}, StringSplitOptions.RemoveEmptyEntries)
        'Splits each line of the database into its parts based on the delimiter ` 
        For Each row In rows
            fields = row.Split(FieldSplit)
            ' Walks every field of the row, and rpe is reset to 0 after each row. A field with an
            ' embedded quote that neither starts nor ends with one gets its quotes doubled: say
            ' "hi" becomes say ""hi"". The quote check runs before the comma check, so a field
            ' holding both is doubled first and then wrapped.
            Do Until rpe = fields.GetUpperBound(0) + 1
                'If the formating is not correct for a part Fix it
                If fields(rpe).Contains(Quote) And Not fields(rpe).StartsWith(Quote) And Not fields(rpe).EndsWith(Quote) Then
                    fields(rpe) = fields(rpe).Replace(Quote, TwoQuotes)
                End If
                ' A field holding a comma that is not already quoted is wrapped in quotes: a,b
                ' becomes "a,b".
                If fields(rpe).Contains(Comma) And Not fields(rpe).StartsWith(Quote) And Not fields(rpe).EndsWith(Quote) Then
                    fields(rpe) = Quote & fields(rpe) & Quote
                End If
                rpe = rpe + 1
            Loop
            rpe = 0
            'This is for some entries that have a return in the description
            If fields(9).Contains(vbLf) And Not fields(9).StartsWith(Quote) And Not fields(9).EndsWith(Quote) Then
                ' A description containing a line feed is wrapped in quotes so that it stays one
                ' CSV field. Doubled line feeds inside it are collapsed to one.
                fields(9) = Quote & fields(9).Replace(vbLf & vbLf, vbLf) & Quote
            End If
            ' Columns 7, 10, 12 and 14 are written as empty fields, so the web CSV keeps the
            ' catalogue's column positions without their contents.
            csvline = fields(0) & "," & fields(1) & "," & fields(2) & "," & fields(3) & "," & fields(4) & "," & fields(5) & "," & fields(6) & ",," & fields(8) & "," & fields(9) & ",," & fields(11) & ",," & fields(13) & ",," & fields(15)
            ' Rows whose field 15 is "Hide" or whose field 8 is "1on1" are left out of the web
            ' CSV.
            If fields(15) <> "Hide" And fields(8) <> "1on1" Then
                If I <> 1 Then
                    My.Computer.FileSystem.WriteAllText(XMLBox.Text & "UUMaps.csv", csvline & vbCrLf, False, ascii)
                Else
                    My.Computer.FileSystem.WriteAllText(XMLBox.Text & "UUMaps.csv", csvline & vbCrLf, True, ascii)
                End If
                I = 1
            End If
        Next row
    End Sub

    ''' <summary>
    ''' Opens the game folder in Explorer. The working directory is saved and restored around the
    ''' call, and Shell does not wait, so the handler returns at once.
    ''' </summary>
    Private Sub SLPLabG_Dblclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SLPLabG.DoubleClick
        Dim prevdir As String
        If IO.File.Exists("c:\windows\explorer.exe") And System.IO.Directory.Exists(Cboxdir.Text) Then
            prevdir = CurDir()
            ChDir(Cboxdir.Text)
            Shell("c:\windows\explorer.exe " & Cboxdir.Text, AppWinStyle.MinimizedFocus, False, -1)
            ChDir(prevdir)
        End If
    End Sub

    Private Sub SGPLbl_Dblclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SGPLbl.DoubleClick
        Dim prevdir As String
        ' Same as above, but for the XML output folder.
        If IO.File.Exists("c:\windows\explorer.exe") And System.IO.Directory.Exists(XMLBox.Text) Then
            prevdir = CurDir()
            ChDir(XMLBox.Text)
            Shell("c:\windows\explorer.exe " & XMLBox.Text, AppWinStyle.MinimizedFocus, False, -1)
            ChDir(prevdir)
        End If
    End Sub

    ''' <summary>
    ''' Swaps the captions between Show and Hide and then rebuilds the map lists through
    ''' edlstupdate, so the list reflects the new state.
    ''' </summary>
    Private Sub InvBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvBox.CheckedChanged
        If InvBox.Checked = True Then
            hscBox.Text = "Show Stock" 'hscBox used in CSV2 merge button to add or hide internal and 1on1 maps to the home page
            HFBox.Text = "Show Filtered" 'HFBox used in the mapTabs
        Else
            hscBox.Text = "Hide Stock"
            HFBox.Text = "Hide Filtered"
        End If
        edlstupdate()
    End Sub

    ''' <summary>
    ''' Rewrites the catalogue in place with repaired quoting. A copy named with "old" appended to
    ''' the full path is made first, and an existing copy is replaced only after the user confirms.
    ''' The quoting rules are the same as in MDGb_Click.
    ''' </summary>
    Private Sub strpbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles strpbtn.Click
        Dim rows() As String
        Dim row As String
        Dim fields() As String
        Dim csvline As String
        Dim Quote As String = """"
        Dim TwoQuotes As String = """"""
        Dim rpe As Integer
        Dim I As Integer
        Const Comma As Char = ","c
        Const RowSplit As Char = ";"c
        Const FieldSplit As Char = "`"c
        Dim dbtext As String

        Dim result As Integer
        ' Reads database
        dbtext = mdbdata(dbfilen)
        ' Splits the database into an array on each line in the Database
        rows = dbtext.Split({RowSplit}, StringSplitOptions.RemoveEmptyEntries)
        'Splits each line of the database into its parts based on the delimiter ` 
        If IO.File.Exists(dbfile.Text & "old") Then
            result = MsgBox("Backup file " & dbfile.Text & "old already exist overwrite it?", vbYesNo, "Overwrite Backup .csv Confirm")
            If result <> vbYes Then
                MsgBox("Sort/Repair Canceled by user")
                Exit Sub
            End If
            IO.File.Delete(dbfile.Text & "old")
        End If
        ' The backup is copied before the loop below overwrites dbfile. Saying No to the overwrite
        ' prompt exits before any file is touched.
        IO.File.Copy(dbfile.Text, dbfile.Text & "old")


        For Each row In rows
            fields = row.Split(FieldSplit)
            Do Until rpe = fields.GetUpperBound(0) + 1
                'If the formating is not correct for a part Fix it
                If fields(rpe).Contains(Quote) And Not fields(rpe).StartsWith(Quote) And Not fields(rpe).EndsWith(Quote) Then
                    fields(rpe) = fields(rpe).Replace(Quote, TwoQuotes)
                End If
                If fields(rpe).Contains(Comma) And Not fields(rpe).StartsWith(Quote) And Not fields(rpe).EndsWith(Quote) Then
                    fields(rpe) = Quote & fields(rpe) & Quote
                End If
                rpe = rpe + 1
            Loop
            rpe = 0
            'This is for some entries that have a return in the description
            If fields(9).Contains(vbLf) And Not fields(9).StartsWith(Quote) And Not fields(9).EndsWith(Quote) Then
                fields(9) = Quote & fields(9).Replace(vbLf & vbLf, vbLf) & Quote
            End If
            ' Every field of the row is kept, joined by commas. Because mdbdata drops the "Map
            ' Name" header and exact duplicate rows, the rewritten file holds only the unique data
            ' rows.
            csvline = Join(fields, ",")
            ' The first row is written with append False, which truncates the catalogue. Every
            ' later row is appended.
            If I <> 1 Then
                My.Computer.FileSystem.WriteAllText(dbfile.Text, csvline & vbCrLf, False, ascii)
            Else
                My.Computer.FileSystem.WriteAllText(dbfile.Text, csvline & vbCrLf, True, ascii)
            End If
            I = 1
        Next row
    End Sub

    ''' <summary>
    ''' Shows the help text resource that matches the chosen topic. An unlisted topic leaves the box
    ''' unchanged.
    ''' </summary>
    Private Sub MDILB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MDILB.SelectedIndexChanged
        Select Case MDILB.SelectedItem
            Case "General Info"
                MDIBox.Text = My.Resources.EdtGen
            Case "Version History"
                MDIBox.Text = My.Resources.FeaFix
            Case "Map Tab"
                MDIBox.Text = My.Resources.MapTab
            Case "Generate Xml Tab"
                MDIBox.Text = My.Resources.GenTab
            Case "MapType/ Race Tab"
                MDIBox.Text = My.Resources.RMTTab
            Case "Settings Tab"
                MDIBox.Text = My.Resources.SetTab
        End Select

    End Sub

    ''' <summary>
    ''' Adds a race display name. An empty or cancelled InputBox returns "" and adds nothing.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim entry As String = InputBox("Enter the New Race's Displayed Name.", "UUTools Input Entry")
        If entry <> "" Then
            RDNBox.Items.Add(entry)
        End If
    End Sub
    'Removes Entry from the List
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Removes only the selected display name. The ODF list in ROFBox is not touched.
        RDNBox.Items.Remove(RDNBox.SelectedItem)
    End Sub
    'Adds an Entry to the List
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Adds a race ODF base name. The prompt asks for the name without ".odf", because it is
        ' stored as typed.
        Dim entry As String = InputBox("Enter the New Race's ODF Filename WITHOUT the "".odf"" Example : xindi NOT xindi.odf", "UUTools Input Entry")
        If entry <> "" Then
            ROFBox.Items.Add(entry)
        End If
    End Sub
    'Removes Entry from the List
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ROFBox.Items.Remove(ROFBox.SelectedItem)
    End Sub
    'Adds an Entry to the List
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Adds a singleplayer map type. The prompt states that it must match the value used in the
        ' mission menu XML.
        Dim entry As String = InputBox("Enter the New Singleplayer Map Type.  This Must match the entry to be used in the Mission Menu XML File.", "UUTools Input Entry")
        If entry <> "" Then
            SMTBox.Items.Add(entry)
        End If
    End Sub
    'Removes Entry from the List
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        SMTBox.Items.Remove(SMTBox.SelectedItem)
    End Sub
    'Adds an Entry to the List
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Adds a multiplayer map type. This list is saved as Multilist, which LXmlGb_Click uses to
        ' leave maps out of the label XML.
        Dim entry As String = InputBox("Enter the New Multiplayer Map Type.", "UUTools Input Entry")
        If entry <> "" Then
            MMTBox.Items.Add(entry)
        End If
    End Sub
    'Removes Entry from the List
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        MMTBox.Items.Remove(MMTBox.SelectedItem)
    End Sub
    'Resets the lists to the Defaults
    Private Sub MRDefBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRDefBtn.Click
        ' The default display names and ODF names are listed in the same order, 12 each:
        ' Federation with fed, Klingon with kling, and so on. The lists are cleared before
        ' AddRange, so defaults replace the current entries instead of adding to them. Nothing is
        ' saved until the save button is used.
        Dim DefMulti() As String, DefRaces() As String : DefRaces = "Federation,Klingon,Romulan,Dominion Alliance,Borg,Vulcan,Delta Quadrant,Section 31,Terran Empire,Gorn,Tholian,Xindi".Split(",")
        Dim DefOdfs() As String : DefOdfs = "fed,kling,rom,cardassian,borg,vulcan,deltaquadrant,section31,terran,gorn,tholian,xindi".Split(",")
        Dim DefSingle() As String = "Armada,Battlefest,Campaign,Evolution,Exploration,Historical Battles,One on One,Original Mission,Survival,System Conquest".Split(",")
        DefMulti = "Deathmatch,Coopwave,Conquest".Split(",")
        RDNBox.Items.Clear()
        ROFBox.Items.Clear()
        SMTBox.Items.Clear()
        MMTBox.Items.Clear()
        RDNBox.Items.AddRange(DefRaces)
        ROFBox.Items.AddRange(DefOdfs)
        SMTBox.Items.AddRange(DefSingle)
        MMTBox.Items.AddRange(DefMulti)
    End Sub
    'writes the current lists after confirmation
    Private Sub MRSavBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MRSavBtn.Click
        ' Each array is sized Count - 1, so it holds exactly the items. An empty list gives an
        ' empty array, and Join then returns "".
        Dim titarr1(RDNBox.Items.Count - 1) As String
        RDNBox.Items.CopyTo(titarr1, 0)
        Dim races = Join(titarr1, ",")
        Dim titarr2(ROFBox.Items.Count - 1) As String
        ROFBox.Items.CopyTo(titarr2, 0)
        Dim odfs = Join(titarr2, ",")
        Dim titarr3(SMTBox.Items.Count - 1) As String
        SMTBox.Items.CopyTo(titarr3, 0)
        Dim singles = Join(titarr3, ",")
        Dim titarr4(MMTBox.Items.Count - 1) As String
        MMTBox.Items.CopyTo(titarr4, 0)
        Dim multis = Join(titarr4, ",")
        ' Shows all four comma-joined lists for confirmation. OK writes them to the registry
        ' values Racen6, Raceo6, Singilist and Multilist. Cancel leaves the registry unchanged.
        Dim answer As MsgBoxResult = MsgBox(races & vbCrLf & odfs & vbCrLf & singles & vbCrLf & multis, vbOKCancel, "UUTools Save Entry")
        If answer = MsgBoxResult.Ok Then
            MsgBox("Entries Saved")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", races)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Raceo6", odfs)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", singles)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", multis)
        Else
            MsgBox("User Canceled Entries not updated.")
        End If
    End Sub

    ''' <summary>
    ''' Stores the checkbox state in the registry on every change, as rdbg.
    ''' </summary>
    Private Sub rdbgcb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbgcb.CheckedChanged
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "rdbg", rdbgcb.Checked)
    End Sub
    'UU Sub Folder Change
    Private Sub subdr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subdr.SelectedIndexChanged
        ' "All" and "sol" both point at the base sol folder. Any other choice is appended without
        ' a trailing "\": C:\Game\ with maps1 gives C:\Game\sol\maps1.
        If subdr.Text = "All" Or subdr.Text = "sol" Then
            MapDirL.Text = Cboxdir.Text & "sol\"
        Else
            MapDirL.Text = Cboxdir.Text & "sol\" & subdr.Text
        End If

        ' Rebuilds the map lists for the newly chosen folder.
        edlstupdate()
    End Sub
    'Opens UU Directory in Explorer
    Private Sub MapDirL_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapDirL.DoubleClick
        Dim prevdir As String
        If IO.File.Exists("c:\windows\explorer.exe") And System.IO.Directory.Exists(MapDirL.Text) Then
            prevdir = CurDir()
            ' The working directory is moved to the game folder while MapDirL itself is opened,
            ' and the old directory is restored afterwards.
            ChDir(Cboxdir.Text)
            Shell("c:\windows\explorer.exe " & MapDirL.Text, AppWinStyle.MinimizedFocus, False, -1)
            ChDir(prevdir)
        End If
    End Sub
    'Legacy Launch
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Launches the game. With levcb checked the executable is Legacy1.exe instead of
        ' Legacy.exe, and lewcb adds -windowed. The map file name from EFilename is passed in
        ' quotes.
        Dim leve As String = ""
        Dim lewine As String = ""
        Dim prevdir As String
        If levcb.Checked Then leve = "1"
        If lewcb.Checked Then lewine = " -windowed"
        prevdir = CurDir()
        ' Nothing runs if the chosen executable is missing, and no message is shown. "\Legacy" is
        ' appended to Cboxdir as it stands: C:\Game\ gives C:\Game\\Legacy1.exe.
        If IO.File.Exists(Cboxdir.Text & "\Legacy" & leve & ".exe") Then
            ChDir(Cboxdir.Text)
            ' The game is started from its own folder, and Shell does not wait for it. The
            ' previous working directory is restored right after the launch.
            Shell(Cboxdir.Text & "\Legacy" & leve & ".exe" & lewine & " """ & EFilename.Text & """", AppWinStyle.MinimizedFocus, False, -1)
            ChDir(prevdir)
        End If
    End Sub

End Class
