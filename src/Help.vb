''' <summary>
''' Help window opened by MainForm's help menu items on one of its five pages: 0 the map
''' database of the selected install's catalogue, 1 the readmes, 2 the controls, 3 the
''' multiplayer help and 4 the tool help.
''' </summary>
Public Class Help

    ''' <summary>
    ''' Lists, through mlst, the catalogue maps whose type is in the registry's multiplayer or
    ''' singleplayer type list.
    ''' </summary>
    Private Sub Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mfil As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Multilist", "") & "," & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\PelvoTor", "Singilist", "")
        mlst(mfil.Split(","c))
    End Sub

    Private Sub MLBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MLBox1.SelectedIndexChanged
        mupdate()
    End Sub
End Class
