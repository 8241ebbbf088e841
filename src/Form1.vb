' Lists buses and maps stored in a MySQL database, shows the details of the selected entry and
' hands its download link to Form2. It can also delete the entry's installed folder and switch the
' interface between Polish and English. Every database read goes through Query on one connection
' that Form1_Load opens, so Load must succeed before any handler runs. List position and row ID
' are tied together: item i of a list is row ID i+1. The pol/ang settings flags choose which
' resource texts and which description column are used.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Diagnostics
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports Ionic.Zip
Public Class Form1

#Region "Things"

    ''' <summary>
    ''' Read once when the form is constructed. The connection is opened in Form1_Load and then
    ''' shared by every Query call for the form's lifetime.
    ''' </summary>
    Dim AuthString As String = My.Settings.AuthString
    Dim SQLconnection As New MySqlConnection(AuthString)
    ''' <summary>
    ''' Startup order matters. The language is applied first, so a connection failure message
    ''' appears in the saved language. The lists are filled next, and only then is plugins\Test.dll
    ''' checked; if that file is missing, the form closes after the lists were already loaded.
    ''' </summary>
    Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reload replaces in-memory settings with the last saved values, so pol and ang reflect
        ' what was stored on the previous close.
        My.Settings.Reload()
        ' Setting Checked raises the CheckedChanged_1 handler, which applies the resource texts;
        ' nothing else sets the labels at startup.
        If My.Settings.pol = True Then
            polski.Checked = True
        End If
        If My.Settings.ang = True Then
            anglielski.Checked = True
        End If
        Try
            SQLconnection.Open()
        Catch ex As Exception
            If My.Settings.pol = True Then
                MsgBox(My.Resources.Polski.connecterror)
            End If
            If My.Settings.ang = True Then
                MsgBox(My.Resources.English.connecterror)
            End If
            Me.Close()
            Exit Sub
        End Try
        ' Both delete buttons stay hidden until a selected entry's install folder is found to
        ' exist.
        usnbtn.Hide()
        usnbtn2.Hide()
        ' Assumes IDs run from 1 to COUNT with no gaps. With 3 rows, IDs 1, 2 and 3 are each
        ' fetched by a separate query, so list index 0 holds ID 1. Both click handlers rely on
        ' this.
        For i As Integer = 1 To Int32.Parse(Query("SELECT COUNT(ID) FROM autobusy"))
            FlatListBox1.AddItem(Query("SELECT nazwa FROM autobusy WHERE ID = '" & i & "'"))
        Next
        For i As Integer = 1 To Int32.Parse(Query("SELECT COUNT(ID) FROM mapy"))
            FlatListBox2.AddItem(Query("SELECT nazwa FROM mapy WHERE ID = '" & i & "'"))
        Next
        ' The relative path is resolved against the process's current directory, not necessarily
        ' the executable's folder.
        If My.Computer.FileSystem.FileExists("plugins\Test.dll") Then
            Exit Sub
        Else
            If My.Settings.pol = True Then
                MsgBox(My.Resources.Polski.foldererror)
            End If
            If My.Settings.ang = True Then
                MsgBox(My.Resources.English.foldererror)
            End If
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Persists the pol/ang flags changed by the language handlers.
    ''' </summary>
    Public Sub Form1_FormClosing(ByVal sender As Object, _
 ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Returns the first column of the first result row as a string. Each caller asks for one
    ''' column per call, so a full selection costs one round trip per field.
    ''' </summary>
    Function Query(ByVal CMD As String) As String
        Dim CMDsql As New MySqlCommand
        With CMDsql
            .CommandText = CMD
            .CommandType = CommandType.Text
            .Connection = SQLconnection
            .ExecuteNonQuery()
        End With
        CMDsql.Dispose()
        Return CStr(CMDsql.ExecuteScalar)
    End Function
    ''' <summary>
    ''' Converts the list position to a row ID: clicking the third item gives SelectedIndex 2 and ID
    ''' 3. The downlink, name and weight are kept in fields for downbtn_Click. The lokalizacja value
    ''' is appended directly to StartupPath, so it must start with a separator to form a subfolder
    ''' path.
    ''' </summary>
    Public Sub FlatListBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FlatListBox1.Click
        select1.Text = Query("SELECT nazwa FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        select2.Text = Query("SELECT autor FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        select3.Text = Query("SELECT waga FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        PictureBox1.ImageLocation = Query("SELECT foto FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        busdown = Query("SELECT downlink FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        nazwa2 = Query("SELECT nazwa FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        waga2 = Query("SELECT waga FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        If My.Settings.pol = True Then
            infobus.Text = Query("SELECT infopol FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        End If
        If My.Settings.ang = True Then
            infobus.Text = Query("SELECT infoang FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        End If
        If Directory.Exists(Application.StartupPath & Query("SELECT lokalizacja FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")) Then
            usnbtn.Show()
            usnbtn2.Hide()
        Else
            usnbtn.Hide()
            usnbtn2.Hide()
        End If
    End Sub
    ''' <summary>
    ''' busdown and mapdown hold the last selected bus or map link. nazwa2 and waga2 are shared by
    ''' both tabs and hold whichever list was clicked last.
    ''' </summary>
    Dim busdown As String
    Dim mapdown As String
    Dim waga2 As String
    Dim nazwa2 As String
    ''' <summary>
    ''' Public so another form can read the link chosen by the download buttons.
    ''' </summary>
    Public link_do_pobrania As String
    ''' <summary>
    ''' Also resets the selection labels to their prompt text, so details shown for a previous
    ''' selection are cleared. Form2 is reached through its default instance.
    ''' </summary>
    Public Sub SetPolski()
        autor.Text = My.Resources.Polski.autor
        nazwa.Text = My.Resources.Polski.nazwa
        waga.Text = My.Resources.Polski.waga
        autor22.Text = My.Resources.Polski.autor
        nazwa22.Text = My.Resources.Polski.nazwa
        waga22.Text = My.Resources.Polski.waga
        downbtnmod.Text = My.Resources.Polski.downbtn
        downbtn2.Text = My.Resources.Polski.downbtn
        aktualizacje.Text = My.Resources.Polski.aktualizacje
        maptab.Text = My.Resources.Polski.maptab
        bustab.Text = My.Resources.Polski.bustab
        Form2.downinfo.Text = My.Resources.Polski.downinfo
        select1.Text = My.Resources.Polski.selectbus
        select2.Text = My.Resources.Polski.selectbus
        select3.Text = My.Resources.Polski.selectbus
        selnazwa.Text = My.Resources.Polski.selectmap
        selautor.Text = My.Resources.Polski.selectmap
        selwaga.Text = My.Resources.Polski.selectmap
        fotoload.Text = My.Resources.Polski.fotoload
        fotoload2.Text = My.Resources.Polski.fotoload
        infolabel1.Text = My.Resources.Polski.infolabel
        usnbtn2.Text = My.Resources.Polski.usunbtn
        usnbtn.Text = My.Resources.Polski.usunbtn
    End Sub
    ''' <summary>
    ''' Unlike SetPolski, this also sets Form2.test and assigns Form2.downinfo twice.
    ''' </summary>
    Public Sub SetEnglish()
        autor.Text = My.Resources.English.autor
        nazwa.Text = My.Resources.English.nazwa
        waga.Text = My.Resources.English.waga
        autor22.Text = My.Resources.English.autor
        nazwa22.Text = My.Resources.English.nazwa
        waga22.Text = My.Resources.English.waga
        downbtnmod.Text = My.Resources.English.downbtn
        downbtn2.Text = My.Resources.English.downbtn
        aktualizacje.Text = My.Resources.English.aktualizacje
        maptab.Text = My.Resources.English.maptab
        bustab.Text = My.Resources.English.bustab
        Form2.test.Text = My.Resources.English.test
        Form2.downinfo.Text = My.Resources.English.downinfo
        select1.Text = My.Resources.English.selectbus
        select2.Text = My.Resources.English.selectbus
        select3.Text = My.Resources.English.selectbus
        selnazwa.Text = My.Resources.English.selectmap
        selautor.Text = My.Resources.English.selectmap
        selwaga.Text = My.Resources.English.selectmap
        fotoload.Text = My.Resources.English.fotoload
        fotoload2.Text = My.Resources.English.fotoload
        infolabel1.Text = My.Resources.English.infolabel
        Form2.downinfo.Text = My.Resources.English.downinfo
        usnbtn2.Text = My.Resources.English.usunbtn
        usnbtn.Text = My.Resources.English.usunbtn
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired elsewhere; the _1 variants below handle the
    ''' controls' events.
    ''' </summary>
    Public Sub polski_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If polski.Checked = True Then
            SetPolski()
            polski.Checked = My.Settings.pol
            With My.Settings
                .pol = True
                .ang = False
            End With
        End If
    End Sub
    Public Sub anglielski_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If anglielski.Checked = True Then
            SetEnglish()
            anglielski.Checked = My.Settings.ang
            With My.Settings
                .pol = False
                .ang = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired elsewhere.
    ''' </summary>
    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Form2.Show()
    End Sub
    ''' <summary>
    ''' The name and link are set before Form2 is shown, so Form2 opens with the current bus
    ''' selection.
    ''' </summary>
    Public Sub downbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downbtnmod.Click
        Form2.nazwa3.Text = nazwa2
        link_do_pobrania = busdown
        Form2.Show()
    End Sub
    ''' <summary>
    ''' Mirrors the bus handler for the maps table, but reveals usnbtn2 instead of usnbtn.
    ''' </summary>
    Public Sub FlatListBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatListBox2.Click
        selnazwa.Text = Query("SELECT nazwa FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        selautor.Text = Query("SELECT autor FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        selwaga.Text = Query("SELECT waga FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        PictureBox2.ImageLocation = Query("SELECT foto FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        mapdown = Query("SELECT downlink FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        nazwa2 = Query("SELECT nazwa FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        waga2 = Query("SELECT waga FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        If My.Settings.pol = True Then
            infomap.Text = Query("SELECT infopol FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        End If
        If My.Settings.ang = True Then
            infomap.Text = Query("SELECT infoang FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        End If
        If Directory.Exists(Application.StartupPath & Query("SELECT lokalizacja FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")) Then
            usnbtn.Hide()
            usnbtn2.Show()
        Else
            usnbtn2.Hide()
            usnbtn.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Uses mapdown, so the link is that of the last map clicked, even if a bus was selected
    ''' afterwards.
    ''' </summary>
    Public Sub downbtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downbtn2.Click
        Form2.nazwa3.Text = nazwa2
        link_do_pobrania = mapdown
        Form2.Show()
    End Sub
    ''' <summary>
    ''' Saves the settings here as well as in FormClosing.
    ''' </summary>
    Public Sub FlatClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlatClose1.Click
        My.Settings.Save()
    End Sub
#End Region

    ''' <summary>
    ''' Both paths are normalized before comparing, so ".." segments cannot escape. The trailing
    ''' separator keeps a sibling such as C:\app2 from matching C:\app. The folder itself is refused
    ''' too: with StartupPath C:\app, a location of \. resolves to C:\app, which does not start with
    ''' C:\app\.
    ''' </summary>
    Private Function InsideStartupPath(ByVal fullPath As String) As Boolean
        Dim basePath As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(fullPath).StartsWith(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Removes the selected bus's folder with all its contents, then restarts so the lists and
    ''' buttons are rebuilt from scratch.
    ''' </summary>
    Private Sub FlatButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usnbtn.Click
        Dim target As String = Application.StartupPath & Query("SELECT lokalizacja FROM autobusy WHERE ID = '" & FlatListBox1.SelectedIndex + 1 & "'")
        If Not InsideStartupPath(target) Then
            Exit Sub
        End If
        My.Computer.FileSystem.DeleteDirectory(target, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Application.Restart()
    End Sub

    ''' <summary>
    ''' The flags are set before Checked, so the CheckedChanged_1 handler sees consistent settings
    ''' if the assignment changes the control.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        SetPolski()
        With My.Settings
            .pol = True
            .ang = False
        End With
        polski.Checked = My.Settings.pol
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        SetEnglish()
        With My.Settings
            .pol = False
            .ang = True
        End With
        anglielski.Checked = My.Settings.ang
    End Sub

    ''' <summary>
    ''' Opens the address with the system's default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://modinstaller.example/")
    End Sub

    ''' <summary>
    ''' Launches upd.exe from the current directory and does not wait for it; this form keeps
    ''' running.
    ''' </summary>
    Private Sub aktualizacje_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles aktualizacje.Click
        Process.Start("upd.exe")
    End Sub

    ''' <summary>
    ''' The Checked = True guard makes the handler ignore the unchecked transition. Assigning the
    ''' same value back does not raise the event again.
    ''' </summary>
    Private Sub polski_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles polski.CheckedChanged
        If polski.Checked = True Then
            SetPolski()
            With My.Settings
                .pol = True
                .ang = False
            End With
            polski.Checked = My.Settings.pol
        End If
    End Sub

    ''' <summary>
    ''' Same as the Polish handler, with the flags reversed.
    ''' </summary>
    Private Sub anglielski_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles anglielski.CheckedChanged
        If anglielski.Checked = True Then
            SetEnglish()
            With My.Settings
                .pol = False
                .ang = True
            End With
            anglielski.Checked = My.Settings.ang
        End If
    End Sub

    ''' <summary>
    ''' Same as the bus delete, but the location comes from the maps row of the selected map.
    ''' </summary>
    Private Sub FlatButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles usnbtn2.Click
        Dim target As String = Application.StartupPath & Query("SELECT lokalizacja FROM mapy WHERE ID = '" & FlatListBox2.SelectedIndex + 1 & "'")
        If Not InsideStartupPath(target) Then
            Exit Sub
        End If
        My.Computer.FileSystem.DeleteDirectory(target, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Application.Restart()
    End Sub
End Class
