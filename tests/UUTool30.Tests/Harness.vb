Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test body on a thread of its own, so it gets new My.Forms default instances, with the
''' program's registry key cleared and seeded, a made-up install and a working folder that holds
''' the C: drive stand-in and, on PATH, the Explorer stand-in wired as start.sh wires it. It
''' answers each modal window the body's path shows with the next of Answers ("" for the default
''' button) and keeps each message's text in Messages.
''' </summary>
Public Class Harness
    Public Const Key As String = "HKEY_CURRENT_USER\Software\PelvoTor"
    ''' <summary>
    ''' The tests' folders stay until the run ends (test.sh removes them): Mono's file
    ''' dialog opens in the folder it last showed and hangs if that is gone.
    ''' </summary>
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "uut-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Inst As String = Root & "/inst/"
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Answers As New Queue(Of String)
    Private WithEvents Clock As New System.Windows.Forms.Timer With {.Interval = 50}
    Private Shared ReadOnly SystemPath As String = Environment.GetEnvironmentVariable("PATH")
    Private Declare Function chmod Lib "libc" (ByVal path As String, ByVal mode As Integer) As Integer
    Private Declare Function symlink Lib "libc" (ByVal target As String, ByVal link As String) As Integer

    Public Shared Sub Run(ByVal body As Action(Of Harness), Optional ByVal races As Integer = 12)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim h As New Harness(races)
                                Try
                                    body(h)
                                Catch ex As Exception
                                    err = ex
                                Finally
                                    h.Finish()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromSeconds(60)) Then
            t.Abort()
            Throw New TimeoutException("The test body did not finish.")
        End If
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>An install with the given number of race odf files (six or twelve).</summary>
    Private Sub New(ByVal races As Integer)
        Registry.CurrentUser.DeleteSubKeyTree("Software\PelvoTor", False)
        Dim odfs() As String = "fed,kling,rom,cardassian,borg,vulcan,deltaquadrant,section31,terran,gorn,tholian,xindi".Split(","c)
        For i = 0 To races - 1
            Write("odf/other/" & odfs(i) & ".odf", "race = " & odfs(i) & vbCrLf & "instantActionSlot = " & i & vbCrLf)
        Next
        Write("odf/ships/F_Galaxy_CJ.odf", "ship")
        Write("sol/alpha.sol", "m")
        Write("sol/m01.sol", "m")
        Write("sol/extra/beta.sol", "m")
        Write("Readmes/UUMaps.csv", "Map Name,Size,Players,AI Ships,Stations,Nebulas,Lag,Hero,Author,Description,Filename,Date,Image,Ships,CPs,Type" & vbCrLf &
              "Alpha Map,Large,4,8,2,1,Low,fed_hero.odf,Ann,""First, best map"",alpha.sol,2276,alpha,10,500,Deathmatch" & vbCrLf &
              "Beta Map,Small,2,4,0,0,Low,,Bob,Quiet map,beta.sol,2400,,6,,Campaign" & vbCrLf)
        Dim stub As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Legacy.exe")
        File.Copy(stub, Inst & "Legacy.exe")
        Directory.CreateDirectory(Root & "/C:")
        Directory.CreateDirectory(Root & "/c:/windows")
        File.Copy(stub, Root & "/c:/windows/explorer.exe")
        chmod(Root & "/c:/windows/explorer.exe", &O755)
        symlink("c:/windows/explorer.exe", Root & "/c:\windows\explorer.exe")
        Environment.SetEnvironmentVariable("PATH", Root & ":" & SystemPath)
        Environment.CurrentDirectory = Root
        Clock.Start()
    End Sub

    ''' <summary>Writes a file of the install, making its folders.</summary>
    Public Sub Write(ByVal name As String, ByVal text As String)
        Directory.CreateDirectory(Path.GetDirectoryName(Inst & name))
        File.WriteAllText(Inst & name, text)
    End Sub

    Public Function Read(ByVal name As String) As String
        Return File.ReadAllText(Inst & name)
    End Function

    ''' <summary>The defaults of a first run, the install in both lists and its catalogue.</summary>
    Public Sub Seed()
        Regpop()
        Registry.SetValue(Key, "Installs", Inst)
        Registry.SetValue(Key, "InstallsEditor", Inst)
        Registry.SetValue(Key, "MDbase", Inst & "Readmes/UUMaps.csv")
        Messages.Clear()
    End Sub

    Public Function Reg(ByVal name As String) As String
        Return CStr(Registry.GetValue(Key, name, Nothing))
    End Function

    ''' <summary>The lines the stand-in wrote for the launches in a folder.</summary>
    Public Function Launches(ByVal folder As String) As String
        Dim log As String = Path.Combine(folder, "launch.log")
        For i = 1 To 100
            If File.Exists(log) Then Return File.ReadAllText(log)
            Thread.Sleep(100)
        Next
        Return ""
    End Function

    ''' <summary>Brings the control's tab pages to the front, as a user would, then clicks it.</summary>
    Public Shared Sub Click(ByVal b As Control)
        Dim c As Control = b
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = c
            c = c.Parent
        End While
        CObj(b).PerformClick()
    End Sub

    ''' <summary>Double-clicks the control, as a user would.</summary>
    Public Shared Sub DoubleClick(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Answer(f)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' A message box gets the button named by the answer (its first button for ""), an input box
    ''' the answer as its text, a file dialog the answer as its file name, a folder dialog OK
    ''' (its SelectedPath set before) unless the answer is "Cancel".
    ''' </summary>
    Private Sub Answer(ByVal f As Form)
        Dim a As String = If(Answers.Count > 0, Answers.Dequeue(), "")
        Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
        Dim buttons = Descendants(f).OfType(Of Button)().ToList()
        Dim open = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "Open")
        If text IsNot Nothing Then
            Dim b = buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = a)
            If b Is Nothing Then b = buttons.First()
            b.PerformClick()
        ElseIf a = "Cancel" Then
            f.DialogResult = DialogResult.Cancel
        ElseIf f.GetType().Name <> "DialogForm" Then
            Descendants(f).OfType(Of TextBox)().First().Text = a
            buttons.First(Function(x) x.Text.Replace("&", "") = "OK").PerformClick()
        ElseIf open IsNot Nothing Then
            For Each c In Descendants(f).OfType(Of ComboBox)().Where(Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                c.Text = a
            Next
            open.PerformClick()
        Else
            f.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Shared Iterator Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d In Descendants(child)
                Yield d
            Next
        Next
    End Function

    Private Sub Finish()
        Clock.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Environment.CurrentDirectory = Path.GetTempPath()
    End Sub
End Class
