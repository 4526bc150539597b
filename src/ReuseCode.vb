Imports System.IO
Imports Microsoft.VisualBasic.FileIO


''' <summary>
''' Shared helpers for the registry settings, install-folder checks and the UUMaps.csv catalog; they
''' read the selected install and write into the Help form's controls directly.
''' </summary>
Module ReuseCode
    ''' <summary>
    ''' Writes the default values over any stored ones, including the Name marker that the splash
    ''' screen compares against, and resets Selinst; the install lists are left alone.
    ''' </summary>
    Public Sub Regpop()
        My.Computer.Registry.CurrentUser.CreateSubKey("Software\PelvoTor")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Name", "Syterex's UUTools 3.01x")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Selinst", "0")
        ' Racen6 and Raceo6 are parallel lists of twelve entries paired by position, so the fourth
        ' name, Dominion Alliance, matches cardassian; the splash screen requires equal lengths.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "Federation,Klingon,Romulan,Dominion Alliance,Borg,Vulcan,Delta Quadrant,Section 31,Terran Empire,Gorn,Tholian,Xindi")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Raceo6", "fed,kling,rom,cardassian,borg,vulcan,deltaquadrant,section31,terran,gorn,tholian,xindi")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "Deathmatch,Coopwave,Conquest")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", "Armada,Battlefest,Campaign,Evolution,Exploration,Historical Battles,One on One,Original Mission,Survival,System Conquest")
        MsgBox("Setting / Resetting UUTool Registry Entries")
    End Sub

    ''' <summary>
    ''' Clears both install lists and sets both selection indices back to zero, leaving the race and
    ''' mode lists untouched.
    ''' </summary>
    Public Sub ireset()
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Installs", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "InstallsEditor", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Selinst", "0")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\PelvoTor", "EdSelinst", "0")
    End Sub

    ''' <summary>
    ''' Fills the Help form's detail fields from the catalog row whose first column equals the map
    ''' selected in MLBox1, reading the catalog from the folder selected in AvailableInstalls.
    ''' </summary>
    Public Sub mupdate()
        If File.Exists(MainForm.AvailableInstalls.SelectedItem & "\Readmes\UUMaps.csv") Then
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(MainForm.AvailableInstalls.SelectedItem & "\Readmes\UUMaps.csv")
            Dim fields As String()
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            While Not parser.EndOfData
                Try
                    fields = parser.ReadFields()
                    ' An upper bound above 14 means at least 16 fields, which column 15 needs;
                    ' shorter rows are ignored.
                    If fields.GetUpperBound(0) > 14 Then
                        ' Every matching row overwrites the fields, so with duplicate names the
                        ' last one in the file wins.
                        If fields(0) = Help.MLBox1.SelectedItem Then
                            Help.mname.Text = fields(0)
                            Help.msize.Text = fields(1)
                            Help.mplay.Text = fields(2)
                            Help.maship.Text = fields(3)
                            Help.masta.Text = fields(4)
                            Help.mneb.Text = fields(5)
                            Help.mlag.Text = fields(6)
                            Help.mtype.Text = fields(15)
                            Help.mauth.Text = fields(8)
                            Help.EMDate.Text = fields(11)
                            Help.MDesc.Text = fields(9)
                            Help.EMNShips.Text = fields(13)
                        End If
                    End If

                Catch ex As MalformedLineException
                    ' A malformed line is reported, and parsing carries on with the next line.
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
        End If
    End Sub

    ''' <summary>
    ''' Adds to MLBox1 the column 0 name of each catalog row whose column 15 equals any entry in
    ''' mfil; the list is not cleared first.
    ''' </summary>
    Public Sub mlst(ByVal mfil() As String)
        If File.Exists(MainForm.AvailableInstalls.SelectedItem & "\Readmes\UUMaps.csv") Then
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(MainForm.AvailableInstalls.SelectedItem & "\Readmes\UUMaps.csv")
            Dim fields As String()
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            While Not parser.EndOfData
                Try
                    fields = parser.ReadFields()
                    If fields.GetUpperBound(0) > 14 Then
                        ' A row is added once per matching filter entry, so an mfil of
                        ' {"Conquest","Conquest"} lists each Conquest map twice.
                        For Each maplst As String In mfil
                            If fields(15) = maplst Then
                                Help.MLBox1.Items.Add(fields(0))

                            End If
                        Next
                    End If
                Catch ex As MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 when the folder holds F_Galaxy_CJ.odf, Legacy.exe and Legacy1.exe, 2 when only
    ''' Legacy1.exe is absent, and 3 when either of the first two is missing.
    ''' </summary>
    Public Function uucheck(ByVal aisel As String) As Integer

        Dim dbl As String
        ' An argument of "0" or "1" is a flag meaning use the selected install, and "1" also shows
        ' the failure message; any other value is taken as the folder path, and no message is
        ' shown.
        If aisel = "0" Or aisel = "1" Then
            dbl = aisel
            aisel = MainForm.AvailableInstalls.SelectedItem
        Else
            dbl = "0"
        End If

        ' File names are appended straight to the path, so it must end with a separator.
        If File.Exists(aisel & "odf\ships\F_Galaxy_CJ.odf") And File.Exists(aisel & "Legacy.exe") Then
            uucheck = 2
            If File.Exists(aisel & "Legacy1.exe") Then
                uucheck = 1
                Exit Function
            End If
        Else
            If dbl = "1" Then
                MsgBox("No Change Made Invalid Folder/File Selected", MsgBoxStyle.Information)
            End If
            uucheck = 3
        End If

    End Function

    ''' <summary>
    ''' Replaces the text of the catalog row whose column 10 equals fltr with mapdata, or appends
    ''' mapdata when no row matches; if several rows match, the last one is used.
    ''' </summary>
    Public Sub mline(ByVal mapdata As String, ByVal fltr As String, ByVal pth As String)
        Dim rowtext As String = "blank"
        If File.Exists(pth & "\Readmes\UUMaps.csv") Then
            Dim parser As TextFieldParser = My.Computer.FileSystem.OpenTextFieldParser(pth & "\Readmes\UUMaps.csv")
            Dim fields As String()
            Dim rawln As String
            parser.TextFieldType = FieldType.Delimited
            parser.Delimiters = New String() {","}
            While Not parser.EndOfData
                Try
                    rawln = parser.PeekChars(Integer.MaxValue)
                    fields = parser.ReadFields()
                    If fields.Length >= 11 Then
                        If fields(10) = fltr Then
                            ' The line's text as the file holds it, quotes and spaces kept, is
                            ' what the Replace below looks for; a row whose fields hold line
                            ' breaks spans several lines, and its fields are rejoined with commas.
                            rowtext = String.Join(",", fields)
                            If Not rowtext.Contains(vbLf) Then rowtext = rawln
                        End If
                    End If

                Catch ex As MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
            parser.Close()
        End If
        If Not rowtext = "blank" Then
            Dim csvtext As String
            csvtext = My.Computer.FileSystem.ReadAllText(pth & "Readmes\UUMaps.csv")
            ' Replace changes every occurrence of that text in the file, not just one row.
            Dim newtext As String = csvtext.Replace(rowtext, mapdata)
            MsgBox("Updating Record" & vbCrLf & "FROM:" & rowtext & vbCrLf & vbCrLf & "TO:" & mapdata)
            My.Computer.FileSystem.WriteAllText(pth & "Readmes\UUMaps.csv", newtext, False)
        Else
            MsgBox("Adding as New Record")
            ' With append set to True, mapdata and a line break go after the existing contents.
            My.Computer.FileSystem.WriteAllText(pth & "Readmes\UUMaps.csv", mapdata & vbCrLf, True)
        End If

    End Sub
End Module
