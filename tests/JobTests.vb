Imports System.Reflection
Imports Ionic.Zip
Imports MySql.Data.MySqlClient
Imports OEMI_1._3
Imports App = OEMI_1._3.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each job of Form1 the way the program joins it: Form1 is the default instance that the
''' program starts, and clicks go through the controls' own Click events. Rows are loaded into
''' the local MariaDB (db/start.sh) by the tests themselves.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Used by the shared setup and as StartForm1's default, so rows written here are the rows
    ''' Form1 loads.
    ''' </summary>
    Const LocalAuth As String = "Server=127.0.0.1;User ID=oemi;Password=oemi;Database=oemiserver_base1;"
    Shared ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "oemi13-tests")
    Shared ReadOnly GameFolder As String = Path.Combine(Work, "game")
    Shared ReadOnly ModZip As String = Path.Combine(Work, "busA.zip")
    ''' <summary>
    ''' The folder column values start with "/oemi13-test" and the zip entry starts with
    ''' "oemi13-test/", so installed buses and maps land here.
    ''' </summary>
    Shared ReadOnly TestFolder As String = Path.Combine(Application.StartupPath, "oemi13-test")
    ''' <summary>
    ''' This is where Bus C's folder "/../oemi13-test-outside" points, one level above the start
    ''' folder.
    ''' </summary>
    Shared ReadOnly OutsideFolder As String = Path.Combine(Application.StartupPath, "..", "oemi13-test-outside")

    ''' <summary>
    ''' Runs once before the first test. The working folder set by each test's constructor holds
    ''' plugins\Test.dll, and Work does not.
    ''' </summary>
    Shared Sub New()
        Directory.CreateDirectory(GameFolder)
        File.WriteAllText(Path.Combine(GameFolder, "plugins\Test.dll"), "")
        Using zip As New ZipFile
            ' Extracting into the start folder puts this entry at TestFolder\busA\mod.txt, which
            ' the install test checks for.
            zip.AddEntry("oemi13-test/busA/mod.txt", "mod")
            zip.Save(ModZip)
        End Using
        Using conn As New MySqlConnection(LocalAuth)
            conn.Open()
            ' Emptying both tables leaves only the rows below, in id order.
            Call New MySqlCommand("DELETE FROM autobusy; DELETE FROM mapy", conn).ExecuteNonQuery()
            ' AbsoluteUri turns the local zip path into a file URI, which WebClient.DownloadFile
            ' can read.
            AddRow(conn, "autobusy", 1, "Bus A", New Uri(ModZip).AbsoluteUri, "/oemi13-test/busA")
            ' missing.zip is never created, so downloading Bus B fails.
            AddRow(conn, "autobusy", 2, "Bus B", New Uri(Path.Combine(Work, "missing.zip")).AbsoluteUri, "/oemi13-test/busB")
            AddRow(conn, "autobusy", 3, "Bus C", "", "/../oemi13-test-outside")
            AddRow(conn, "mapy", 1, "Mapa A", "", "/oemi13-test/mapA")
            AddRow(conn, "mapy", 2, "Mapa B", "", "/oemi13-test/mapB")
        End Using
    End Sub

    Shared Sub AddRow(ByVal conn As MySqlConnection, ByVal table As String, ByVal id As Integer, ByVal name As String, ByVal link As String, ByVal folder As String)
        ' The values follow the table's column order. The fifth column is always ''.
        Dim cmd As New MySqlCommand("INSERT INTO " & table & " VALUES (@id, @nazwa, @autor, @waga, '', @link, @infopol, @infoang, @folder)", conn)
        cmd.Parameters.AddWithValue("@id", id)
        cmd.Parameters.AddWithValue("@nazwa", name)
        cmd.Parameters.AddWithValue("@autor", "Autor " & id)
        ' Id 2 gives "20 MB" and "Autor 2", which the detail tests expect.
        cmd.Parameters.AddWithValue("@waga", id & "0 MB")
        cmd.Parameters.AddWithValue("@link", link)
        cmd.Parameters.AddWithValue("@infopol", "Opis " & name)
        cmd.Parameters.AddWithValue("@infoang", "Note " & name)
        cmd.Parameters.AddWithValue("@folder", folder)
        cmd.ExecuteNonQuery()
    End Sub

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts in GameFolder with
        ' Polish saved as the language.
        Environment.CurrentDirectory = GameFolder
        With App.MySettings.Default
            .pol = True
            .ang = False
            .Save()
        End With
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing the default instances makes the next My.Forms access build fresh forms. The
        ' folders are deleted so install and delete tests start without them.
        App.MyProject.Forms.m_Form1?.Dispose()
        App.MyProject.Forms.m_Form2?.Dispose()
        For Each folder As String In {TestFolder, OutsideFolder}
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Next
    End Sub

    ''' <summary>Starts the program's Form1 against the local database, as its start does.</summary>
    Shared Function StartForm1(Optional ByVal auth As String = LocalAuth) As Form1
        ' AuthString is written before Form1 is first accessed, so its load reads this connection
        ' string.
        App.MySettings.Default("AuthString") = auth
        Dim form As Form1 = App.MyProject.Forms.Form1
        Using closer As Timer = CloseMessageBoxes()
            form.Show()
            ' Lets queued window messages run while the closer timer is still alive.
            Application.DoEvents()
        End Using
        Return form
    End Function

    ''' <summary>Closes each message box that opens while the timer lives.</summary>
    Shared Function CloseMessageBoxes() As Timer
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    ' ToArray copies the list first, because closing a form
                                    ' changes Application.OpenForms during the loop.
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) Not TypeOf f Is Form1 AndAlso Not TypeOf f Is Form2).ToArray()
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

    Shared Sub Click(ByVal control As Control)
        ' Invokes the protected OnClick through reflection. The call dispatches virtually, so
        ' overrides such as FlatMini's run, and the Click event is raised.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    Shared Sub ClickItem(ByVal list As FlatListBox, ByVal index As Integer)
        Dim inner As ListBox = list.Controls.OfType(Of ListBox)().Single()
        ' The index is set before the click so handlers read the new SelectedIndex. Single expects
        ' exactly one inner ListBox.
        inner.SelectedIndex = index
        Click(inner)
    End Sub

    Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        ' Returns after at most 20 seconds even if the condition never holds; callers assert
        ' afterwards.
        Dim until As Date = Now.AddSeconds(20)
        While Not done() AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    <Fact>
    Public Sub Load_fills_both_lists_with_row_n_plus_1_at_position_n()
        Dim form As Form1 = StartForm1()
        Assert.True(form.Visible)
        Assert.Equal({"Bus A", "Bus B", "Bus C"}, form.FlatListBox1.items)
        Assert.Equal({"Mapa A", "Mapa B"}, form.FlatListBox2.items)
    End Sub

    <Fact>
    Public Sub Unreachable_server_closes_the_window_before_the_lists_fill()
        ' Nothing listens on port 1, so opening the connection fails during load.
        Dim form As Form1 = StartForm1("Server=127.0.0.1;Port=1;User ID=oemi;Password=oemi;Database=oemiserver_base1;")
        Assert.False(form.Visible)
        Assert.Empty(form.FlatListBox1.items)
    End Sub

    <Fact>
    Public Sub Missing_plugin_closes_the_window_after_the_lists_fill()
        ' Work has no plugins\Test.dll, so the window closes after the three buses are listed.
        Environment.CurrentDirectory = Work
        Dim form As Form1 = StartForm1()
        Assert.False(form.Visible)
        Assert.Equal(3, form.FlatListBox1.items.Length)
    End Sub

    <Fact>
    Public Sub Clicking_a_bus_shows_its_details_and_Delete_when_installed()
        Dim form As Form1 = StartForm1()
        ClickItem(form.FlatListBox1, 1)
        Assert.Equal({"Bus B", "Autor 2", "20 MB", "Opis Bus B"}, {form.select1.Text, form.select2.Text, form.select3.Text, form.infobus.Text})
        Assert.False(form.usnbtn.Visible)
        ' The second click reads the folder again, so Delete appears only once busB exists.
        Directory.CreateDirectory(Path.Combine(TestFolder, "busB"))
        ClickItem(form.FlatListBox1, 1)
        Assert.True(form.usnbtn.Visible)
    End Sub

    <Fact>
    Public Sub Clicking_a_map_shows_its_details_and_Delete_when_installed()
        Dim form As Form1 = StartForm1()
        form.Tabsy.SelectedTab = form.maptab
        Directory.CreateDirectory(Path.Combine(TestFolder, "mapB"))
        ClickItem(form.FlatListBox2, 1)
        Assert.Equal({"Mapa B", "Autor 2", "20 MB", "Opis Mapa B"}, {form.selnazwa.Text, form.selautor.Text, form.selwaga.Text, form.infomap.Text})
        Assert.True(form.usnbtn2.Visible)
    End Sub

    ''' <summary>Clicks Install on a bus and waits until the download window has closed.</summary>
    Shared Function Install(ByVal form As Form1, ByVal index As Integer) As Form2
        ClickItem(form.FlatListBox1, index)
        ' Taken before the click, so the wait watches the same default instance that the click
        ' shows and closes.
        Dim download As Form2 = App.MyProject.Forms.Form2
        Using closer As Timer = CloseMessageBoxes()
            Click(form.downbtnmod)
            WaitFor(Function() download.IsDisposed)
        End Using
        Return download
    End Function

    <Fact>
    Public Sub Install_unzips_the_download_into_the_game_folder_and_a_missing_file_installs_nothing()
        Dim form As Form1 = StartForm1()
        Assert.Equal("Bus A", Install(form, 0).nazwa3.Text)
        Assert.True(File.Exists(Path.Combine(TestFolder, "busA", "mod.txt")))
        ' Bus B's download fails, so the window closes after its message and no busB folder is
        ' made.
        Assert.True(Install(form, 1).IsDisposed)
        Assert.False(Directory.Exists(Path.Combine(TestFolder, "busB")))
    End Sub

    <Fact>
    Public Sub Delete_refuses_a_folder_outside_the_start_folder()
        Directory.CreateDirectory(OutsideFolder)
        Dim form As Form1 = StartForm1()
        ClickItem(form.FlatListBox1, 2)
        ' Delete shows because the outside folder exists, yet clicking it leaves that folder in
        ' place.
        Assert.True(form.usnbtn.Visible)
        Click(form.usnbtn)
        Assert.True(Directory.Exists(OutsideFolder))
    End Sub

    <Fact>
    Public Sub Language_switches_every_text_and_comes_back_at_the_next_start()
        Dim form As Form1 = StartForm1()
        form.anglielski.Checked = True
        Assert.True(form.anglielski.Checked And Not form.polski.Checked)
        Assert.Equal({"Author:", "Install", "Maps", "Delete"}, {form.autor.Text, form.downbtnmod.Text, form.maptab.Text, form.usnbtn.Text})
        Assert.Equal({App.Resources.English.downinfo, App.Resources.English.test}, {App.MyProject.Forms.Form2.downinfo.Text, App.MyProject.Forms.Form2.test.Text})
        Assert.True(App.MySettings.Default.ang And Not App.MySettings.Default.pol)
        ' PictureBox4 switches to Polish and PictureBox3 switches back to English, as the
        ' following assertions show.
        Click(form.PictureBox4)
        Assert.Equal({"Autor:", "Instalacja", "Mapy"}, {form.autor.Text, form.downbtnmod.Text, form.maptab.Text})
        Assert.Equal(App.Resources.Polski.downinfo, App.MyProject.Forms.Form2.downinfo.Text)
        Assert.True(App.MySettings.Default.pol And form.polski.Checked)
        Click(form.PictureBox3)
        Assert.Equal("Buses", form.bustab.Text)
        Assert.True(form.anglielski.Checked)
        form.Close()

        ' The window was closed, so this start builds a new Form1 that must read the saved English
        ' choice.
        form = StartForm1()
        Assert.True(form.anglielski.Checked)
        Assert.Equal("Select a bus from the list", form.select1.Text)
        form.polski.Checked = True
        Assert.Equal("Autobusy", form.bustab.Text)
        Assert.True(form.polski.Checked And Not form.anglielski.Checked)
    End Sub

    <Fact>
    Public Sub Check_for_updates_starts_upd_exe_from_the_working_folder()
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "upd.exe"), Path.Combine(GameFolder, "upd.exe"), True)
        ' upd.log is deleted first, so its presence afterwards proves that upd.exe ran in
        ' GameFolder.
        File.Delete(Path.Combine(GameFolder, "upd.log"))
        Dim form As Form1 = StartForm1()
        Click(form.aktualizacje)
        WaitFor(Function() File.Exists(Path.Combine(GameFolder, "upd.log")))
        Assert.True(File.Exists(Path.Combine(GameFolder, "upd.log")))
    End Sub

    <Fact>
    Public Sub Header_drags_the_window_and_the_caption_buttons_minimize_and_close_it()
        Dim form As Form1 = StartForm1()
        Dim start As Point = form.Location
        Dim mouse As Type = GetType(Control)
        ' A left press at Y=10 is inside the 38-pixel header, so a drag starts. The move to
        ' (130,30) shifts the form by (+30,+20).
        mouse.GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.skin, {New MouseEventArgs(MouseButtons.Left, 1, 100, 10, 0)})
        mouse.GetMethod("OnMouseMove", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form.skin, {New MouseEventArgs(MouseButtons.Left, 0, 130, 30, 0)})
        Assert.Equal(New Point(start.X + 30, start.Y + 20), form.Location)
        Click(form.FlatMini1)
        WaitFor(Function() form.WindowState = FormWindowState.Minimized)
        Assert.Equal(FormWindowState.Minimized, form.WindowState)
        ' Closing a form that was shown without a dialog disposes it.
        Click(form.FlatClose1)
        Assert.True(form.IsDisposed)
    End Sub
End Class
