Imports System.IO
Imports Microsoft.VisualBasic.FileIO


Partial Public Class MDbase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores every saved preference from the HKCU PelvoTor key. Most list values are
    ''' comma-separated strings, and the order below matters because later steps read controls and
    ''' fields filled earlier.
    ''' </summary>
    Private Sub MDbase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("{0} Edit / Generation Form {1}{2}", My.Application.Info.Title, My.Application.Info.Version.ToString, My.Resources.vlet)
        MDIBox.Text = My.Resources.EdtGen
        Racel6.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "")
        Raceo6.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Raceo6", "")
        sing1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", "")
        mult1.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "")
        ' If a list value is absent, the default empty string splits into one blank item, so each
        ' of these boxes gets a single empty entry rather than none.
        RDNBox.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
        ROFBox.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Raceo6", "").Split(","c))
        SMTBox.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", "").Split(","c))
        MMTBox.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "").Split(","c))

        EMRace.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
        XRace.Items.AddRange(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c))
        ' A missing value comes back as the default 0, which compares equal to Nothing, so the
        ' control keeps its designer value. A stored 0 is treated the same way.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "fltrmlst", 0) <> Nothing Then
            fltrmlstb.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "fltrmlst", 0)
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "MDbase", 0) <> Nothing Then
            dbfile.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "MDbase", 0)
            ' dbfilen keeps the database path for mlst1 below and for flst1 later.
            dbfilen = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "MDbase", 0)
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "gendir", 0) <> Nothing Then
            XMLBox.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "gendir", 0)
        End If

        Dim dba As String() = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "").Split(","c)
        Dim dbs As String() = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", "").Split(","c)
        ' Multi types come first, then single types. For example, Multilist "M1,M2" and Singilist
        ' "S1" give "M1,M2,S1". With both lists empty the result is ",", which splits into two
        ' blank items.
        Dim dbt = String.Concat(String.Join(",", dba), ",", String.Join(",", dbs))
        Dim dbt1 As String() = dbt.Split(","c)
        FltrBox.Items.AddRange(dbt1)
        EMType.Items.AddRange(dbt1)
        ' MType offers only single types, and its text becomes the name attribute that flst1
        ' writes.
        MType.Items.AddRange(dbs)
        ' This runs before FltrBox.SelectedIndex is set, so the "Other" test in mlst1 sees
        ' whatever text FltrBox holds at this point.
        mlst1(dbfilen, dbt)
        FltrBox.SelectedIndex = 0
        legedlst = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", "").Split(";"c)

        lstfiles.Items.Clear()
        Cboxdir.Items.Clear()
        CboxDirG.Items.Clear()
        ' An empty InstallsEditor value splits to {""}, and an empty string equals Nothing in VB.
        ' So with no saved installs the delete button is disabled and the folder boxes stay empty.
        If legedlst(0) = Nothing Then
            delbtn.Enabled = False
        Else
            Cboxdir.Items.AddRange(legedlst)
            CboxDirG.Items.AddRange(legedlst)
            delbtn.Enabled = True
            Cboxdir.SelectedIndex = 0
        End If
        ' The saved index is applied only when it is non-zero, because 0 compares equal to
        ' Nothing. Index 0 is already selected in the Else branch above.
        If Not My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSelinst", 0) = Nothing Then
            Cboxdir.SelectedIndex = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSelinst", 0)
        End If

        subdr.Items.Clear()
        subdr.Items.Add("All")
        subdr.Items.Add("sol")
        subdr.Text = "All"
        ' This is called after the install folder and the "All" subfolder choice are in place.
        edlstupdate()
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdWindow", 0) <> Nothing Then
            lewcb.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdWindow", 0)
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdFHide", 0) <> Nothing Then
            HFBox.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdFHide", 0)
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSHide", 0) <> Nothing Then
            hscBox.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSHide", 0)
        End If
        ' Cboxdir.Text is joined directly to the file name, so stored install paths must end with
        ' a directory separator. The legacy checkbox is restored only when Legacy1.exe exists in
        ' the selected folder.
        If File.Exists(String.Concat(Cboxdir.Text, "Legacy1.exe")) And (Not My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "ELeg1", 0) = Nothing) Then
            levcb.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "ELeg1", 0)
        End If
        If Not My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "rdbg", 0) = Nothing Then
            rdbgcb.Checked = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "rdbg", 0)
        End If


        opn = "n"

    End Sub
    ''' <summary>
    ''' Only the selected install index and two checkbox states are written back here. Booleans are
    ''' stored through SetValue and read back by the Load handler.
    ''' </summary>
    Private Sub MDbase_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'save setting data mostly here, Seems to be the only way to trap the close event
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSelinst", Cboxdir.SelectedIndex)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdWindow", lewcb.Checked)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSHide", hscBox.Checked)
    End Sub
    ''' <summary>
    ''' Fills MLBox1 with column 0 of each CSV row in dbf whose column 15 matches the type list
    ''' mfil. When FltrBox reads "Other", the test is inverted and keeps rows whose type is not in
    ''' the list.
    ''' </summary>
    Private Sub mlst1(ByVal dbf As String, ByVal mfil As String)
        If (File.Exists(dbf)) Then
            Dim currentRow As String()
            Dim dbs As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(dbf)
            dbs.TextFieldType = FieldType.Delimited
            dbs.Delimiters = New String() {","}
            While Not dbs.EndOfData
                Try
                    currentRow = dbs.ReadFields()
                    ' A row needs at least 16 fields (upper bound 15) to be read. The first
                    ' shorter row shows a message and stops the whole read, so rows after it are
                    ' never listed.
                    If currentRow.GetUpperBound(0) > 14 Then
                        ' Column 15 must equal one of the comma-joined list's entries. With mfil
                        ' "M1,M2,S1", a type "M1" matches, while "M" or an empty column 15 does
                        ' not.
                        If mfil.Split(","c).Contains(currentRow(15)) And Not FltrBox.Text = "Other" Then
                            MLBox1.Items.Add(currentRow(0))
                        End If

                        If Not mfil.Split(","c).Contains(currentRow(15)) And FltrBox.Text = "Other" Then
                            MLBox1.Items.Add(currentRow(0))
                            Continue While
                        End If

                    Else
                        MsgBox("Selected UUMaps.csv Data file Exists but is Invaild or Corrupt. Select a new one or correct it manually with Excel or Notepad")
                        Exit While
                    End If
                Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                    ' ReadFields has already moved past the bad line, so the loop carries on with
                    ' the next record.
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            dbs.Close()
        End If
    End Sub
    ''' <summary>
    ''' Writes an XML settings file at XMLBox.Text + XMLFilen.Text with ASCII encoding. It holds a
    ''' ShellSettings element named after MType.Text, with one child per database record whose type
    ''' equals mfil.
    ''' </summary>
    Private Sub flst1(ByVal dbf As String, ByVal mfil As String)
        If (File.Exists(dbf)) Then
            Dim rdata As String
            Dim datasplt1, fields As String()
            Dim datal1 As String
            Dim closetag As String
            Dim shortname As String
            rdata = String.Format("<ShellSettings sequence=""false"" name=""{0}"">", MType.Text) & vbCrLf
            ' Append is False here, so any existing file is replaced before the entries are
            ' appended one by one.
            My.Computer.FileSystem.WriteAllText(XMLBox.Text + XMLFilen.Text, rdata, False, ascii)
            closetag = "</ShellSettings>"

            ' Records are separated by semicolons and fields by backticks. Each record needs at
            ' least 16 fields, because index 15 is read.
            datasplt1 = mdbdata(dbfilen).Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            For Each datalst As String In datasplt1
                fields = datalst.Split("`"c)
                ' Unlike mlst1, the type must equal mfil exactly. The map file must also exist in
                ' the install's sol folder, and that check uses the name before any spaces are
                ' stripped.
                If fields(15) = mfil And File.Exists(Cboxdir.Text & "sol\" & fields(10)) Then
                    If fields(10).Contains(" ") Then
                        fields(10) = fields(10).Replace(" ", "")
                        MsgBox(fields(10) & " Contained a space")
                    End If

                    ' XML element names cannot start with a digit, so names beginning with 0–9 get
                    ' an "F" prefix. For example, "2abc.xyz" becomes element F2abc.
                    If fields(10).StartsWith("1") Or fields(10).StartsWith("2") Or fields(10).StartsWith("3") Or fields(10).StartsWith("4") Or fields(10).StartsWith("5") Or fields(10).StartsWith("6") Or fields(10).StartsWith("7") Or fields(10).StartsWith("8") Or fields(10).StartsWith("9") Or fields(10).StartsWith("0") Then
                        datal1 = String.Format("   <{0} file=""{1}"" date=""", "F" & fields(10).Remove(fields(10).Length - 4, 4), fields(10))
                    Else
                        ' The last four characters (the extension) are cut off, so names must be
                        ' at least four characters long. For example, "desert.abc" gives shortname
                        ' "desert", and the element becomes "D" & "esert" = Desert.
                        shortname = fields(10).Remove(fields(10).Length - 4, 4)
                        datal1 = String.Format("   <{0} file=""{1}"" date=""", fields(10).ToUpper()(0) & shortname.Remove(0, 1), fields(10))
                    End If
                    ' A date typed into Datebx2 overrides the per-record date in field 11 for
                    ' every entry.
                    If Datebx2.Text = "" Then
                        datal1 = datal1 + fields(11)
                    Else
                        datal1 = datal1 + Datebx2.Text
                    End If
                    ' Each optional attribute first closes the previous attribute's quote and is
                    ' added only when its field is non-empty. A full line looks like <Desert
                    ' file="desert.abc" date="d" image="i" numShips="n" freeCPs="c" hero="h"/>.
                    If fields(12) <> "" Then
                        datal1 = datal1 & """ image=""" & fields(12)
                    End If
                    If fields(13) <> "" Then
                        datal1 = datal1 & """ numShips=""" & fields(13)
                    End If
                    If fields(14) <> "" Then
                        datal1 = datal1 & """ freeCPs=""" & fields(14)
                    End If
                    If fields(7) <> "" Then
                        datal1 = datal1 & """ hero=""" & fields(7)
                    End If
                    datal1 = datal1 & """/>" & vbCrLf
                    ' Each entry reopens the file in append mode, so the lines stay in database
                    ' order.
                    My.Computer.FileSystem.WriteAllText(XMLBox.Text + XMLFilen.Text, datal1, True, ascii)

                End If
            Next
            ' The closing tag is appended last. If no record matched, the file holds only the
            ' opening and closing tags.
            My.Computer.FileSystem.WriteAllText(XMLBox.Text + XMLFilen.Text, closetag, True, ascii)
        End If
    End Sub
End Class
