Public NotInheritable Class SplashScreen1

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set up the dialog text at runtime according to the application's assembly information.  

        Version.Text = "Version : " & My.Application.Info.Version.ToString & My.Resources.vlet
        Copyright.Text = My.Application.Info.Copyright
        ' A missing Name value reads as the empty default, so a first run also takes this branch.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Name", "") <> "Syterex's UUTools 3.01x" Or Environment.CommandLine.Contains("/reset") Then
            Regpop()
        End If
        Dim races As String() = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Racen6", "").Split(","c)
        Dim odfs As String() = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Raceo6", "").Split(","c)
        ' Splitting an empty value yields one element, so a missing race list fails the length
        ' test.
        If races.Length < 4 Or odfs.Length < 4 Or races.Length <> odfs.Length Then
            Regpop()
        End If
    End Sub

End Class
