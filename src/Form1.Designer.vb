<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.skin = New OEMI_1._3.FormSkin()
        Me.anglielski = New System.Windows.Forms.RadioButton()
        Me.polski = New System.Windows.Forms.RadioButton()
        Me.aktualizacje = New OEMI_1._3.FlatButton()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.statusbar = New OEMI_1._3.FlatStatusBar()
        Me.Tabsy = New OEMI_1._3.FlatTabControl()
        Me.bustab = New System.Windows.Forms.TabPage()
        Me.usnbtn = New OEMI_1._3.FlatButton()
        Me.downbtnmod = New OEMI_1._3.FlatButton()
        Me.infobus = New OEMI_1._3.FlatLabel()
        Me.infolabel1 = New OEMI_1._3.FlatLabel()
        Me.fotoload = New OEMI_1._3.FlatLabel()
        Me.select3 = New OEMI_1._3.FlatLabel()
        Me.select2 = New OEMI_1._3.FlatLabel()
        Me.select1 = New OEMI_1._3.FlatLabel()
        Me.waga = New OEMI_1._3.FlatLabel()
        Me.autor = New OEMI_1._3.FlatLabel()
        Me.nazwa = New OEMI_1._3.FlatLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FlatListBox1 = New OEMI_1._3.FlatListBox()
        Me.maptab = New System.Windows.Forms.TabPage()
        Me.usnbtn2 = New OEMI_1._3.FlatButton()
        Me.infomap = New OEMI_1._3.FlatLabel()
        Me.infolabel2 = New OEMI_1._3.FlatLabel()
        Me.fotoload2 = New OEMI_1._3.FlatLabel()
        Me.downbtn2 = New OEMI_1._3.FlatButton()
        Me.selwaga = New OEMI_1._3.FlatLabel()
        Me.selautor = New OEMI_1._3.FlatLabel()
        Me.selnazwa = New OEMI_1._3.FlatLabel()
        Me.waga22 = New OEMI_1._3.FlatLabel()
        Me.autor22 = New OEMI_1._3.FlatLabel()
        Me.nazwa22 = New OEMI_1._3.FlatLabel()
        Me.FlatListBox2 = New OEMI_1._3.FlatListBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.FlatMini1 = New OEMI_1._3.FlatMini()
        Me.FlatClose1 = New OEMI_1._3.FlatClose()
        Me.skin.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabsy.SuspendLayout()
        Me.bustab.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.maptab.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'skin
        '
        Me.skin.BackColor = System.Drawing.Color.White
        Me.skin.BaseColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.skin.BorderColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(58, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.skin.Controls.Add(Me.anglielski)
        Me.skin.Controls.Add(Me.polski)
        Me.skin.Controls.Add(Me.aktualizacje)
        Me.skin.Controls.Add(Me.LinkLabel1)
        Me.skin.Controls.Add(Me.PictureBox4)
        Me.skin.Controls.Add(Me.PictureBox3)
        Me.skin.Controls.Add(Me.statusbar)
        Me.skin.Controls.Add(Me.Tabsy)
        Me.skin.Controls.Add(Me.FlatMini1)
        Me.skin.Controls.Add(Me.FlatClose1)
        Me.skin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.skin.FlatColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.skin.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.skin.HeaderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.skin.HeaderMaximize = False
        Me.skin.Location = New System.Drawing.Point(0, 0)
        Me.skin.Name = "skin"
        Me.skin.Size = New System.Drawing.Size(643, 473)
        Me.skin.TabIndex = 0
        Me.skin.Text = "OMSI Easy Mod Installer 1.4.1"
        '
        'anglielski
        '
        Me.anglielski.AutoSize = True
        Me.anglielski.Location = New System.Drawing.Point(200, 480)
        Me.anglielski.Name = "anglielski"
        Me.anglielski.Size = New System.Drawing.Size(123, 25)
        Me.anglielski.TabIndex = 9
        Me.anglielski.Text = "RadioButton2"
        Me.anglielski.UseVisualStyleBackColor = True
        '
        'polski
        '
        Me.polski.AutoSize = True
        Me.polski.Checked = True
        Me.polski.Location = New System.Drawing.Point(71, 480)
        Me.polski.Name = "polski"
        Me.polski.Size = New System.Drawing.Size(123, 25)
        Me.polski.TabIndex = 8
        Me.polski.TabStop = True
        Me.polski.Text = "RadioButton1"
        Me.polski.UseVisualStyleBackColor = True
        '
        'aktualizacje
        '
        Me.aktualizacje.BackColor = System.Drawing.Color.Transparent
        Me.aktualizacje.BaseColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.aktualizacje.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aktualizacje.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.aktualizacje.Location = New System.Drawing.Point(462, 453)
        Me.aktualizacje.Name = "aktualizacje"
        Me.aktualizacje.Rounded = False
        Me.aktualizacje.Size = New System.Drawing.Size(121, 17)
        Me.aktualizacje.TabIndex = 7
        Me.aktualizacje.Text = "Sprawdź Aktualizację"
        Me.aktualizacje.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(533, 17)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(50, 13)
        Me.LinkLabel1.TabIndex = 7
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "modinstaller.example"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources._1379244394_pl
        Me.PictureBox4.Location = New System.Drawing.Point(589, 455)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 11)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 6
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources._1379244398_us
        Me.PictureBox3.Location = New System.Drawing.Point(614, 455)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 11)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 5
        Me.PictureBox3.TabStop = False
        '
        'statusbar
        '
        Me.statusbar.BaseColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.statusbar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.statusbar.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.statusbar.ForeColor = System.Drawing.Color.White
        Me.statusbar.Location = New System.Drawing.Point(0, 450)
        Me.statusbar.Name = "statusbar"
        Me.statusbar.RectColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.statusbar.ShowTimeDate = False
        Me.statusbar.Size = New System.Drawing.Size(643, 23)
        Me.statusbar.TabIndex = 4
        Me.statusbar.Text = "OMSI Easy Mod Installer 1.4.1"
        Me.statusbar.TextColor = System.Drawing.Color.White
        '
        'Tabsy
        '
        Me.Tabsy.ActiveColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.Tabsy.BaseColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.Tabsy.Controls.Add(Me.bustab)
        Me.Tabsy.Controls.Add(Me.maptab)
        Me.Tabsy.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Tabsy.ItemSize = New System.Drawing.Size(120, 40)
        Me.Tabsy.Location = New System.Drawing.Point(0, 38)
        Me.Tabsy.Name = "Tabsy"
        Me.Tabsy.SelectedIndex = 0
        Me.Tabsy.Size = New System.Drawing.Size(643, 417)
        Me.Tabsy.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tabsy.TabIndex = 3
        Me.Tabsy.Tag = "Modyfikacje"
        '
        'bustab
        '
        Me.bustab.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.bustab.Controls.Add(Me.usnbtn)
        Me.bustab.Controls.Add(Me.downbtnmod)
        Me.bustab.Controls.Add(Me.infobus)
        Me.bustab.Controls.Add(Me.infolabel1)
        Me.bustab.Controls.Add(Me.fotoload)
        Me.bustab.Controls.Add(Me.select3)
        Me.bustab.Controls.Add(Me.select2)
        Me.bustab.Controls.Add(Me.select1)
        Me.bustab.Controls.Add(Me.waga)
        Me.bustab.Controls.Add(Me.autor)
        Me.bustab.Controls.Add(Me.nazwa)
        Me.bustab.Controls.Add(Me.PictureBox1)
        Me.bustab.Controls.Add(Me.FlatListBox1)
        Me.bustab.Location = New System.Drawing.Point(4, 44)
        Me.bustab.Name = "bustab"
        Me.bustab.Padding = New System.Windows.Forms.Padding(3)
        Me.bustab.Size = New System.Drawing.Size(635, 369)
        Me.bustab.TabIndex = 0
        Me.bustab.Text = "Autobusy"
        '
        'usnbtn
        '
        Me.usnbtn.BackColor = System.Drawing.Color.Transparent
        Me.usnbtn.BaseColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.usnbtn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usnbtn.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.usnbtn.Location = New System.Drawing.Point(430, 267)
        Me.usnbtn.Name = "usnbtn"
        Me.usnbtn.Rounded = False
        Me.usnbtn.Size = New System.Drawing.Size(199, 27)
        Me.usnbtn.TabIndex = 19
        Me.usnbtn.Text = "Usuń"
        Me.usnbtn.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'downbtnmod
        '
        Me.downbtnmod.BackColor = System.Drawing.Color.Transparent
        Me.downbtnmod.BaseColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.downbtnmod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.downbtnmod.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.downbtnmod.Location = New System.Drawing.Point(430, 267)
        Me.downbtnmod.Name = "downbtnmod"
        Me.downbtnmod.Rounded = False
        Me.downbtnmod.Size = New System.Drawing.Size(199, 27)
        Me.downbtnmod.TabIndex = 18
        Me.downbtnmod.Text = "Instalacja"
        Me.downbtnmod.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'infobus
        '
        Me.infobus.AutoSize = True
        Me.infobus.BackColor = System.Drawing.Color.Transparent
        Me.infobus.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.infobus.ForeColor = System.Drawing.Color.White
        Me.infobus.Location = New System.Drawing.Point(216, 309)
        Me.infobus.Name = "infobus"
        Me.infobus.Size = New System.Drawing.Size(262, 13)
        Me.infobus.TabIndex = 11
        Me.infobus.Text = "Wybierz język poniżej / Choose a language below"
        '
        'infolabel1
        '
        Me.infolabel1.AutoSize = True
        Me.infolabel1.BackColor = System.Drawing.Color.Transparent
        Me.infolabel1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.infolabel1.ForeColor = System.Drawing.Color.White
        Me.infolabel1.Location = New System.Drawing.Point(137, 309)
        Me.infolabel1.Name = "infolabel1"
        Me.infolabel1.Size = New System.Drawing.Size(61, 13)
        Me.infolabel1.TabIndex = 10
        Me.infolabel1.Text = "Informacje"
        '
        'fotoload
        '
        Me.fotoload.AutoSize = True
        Me.fotoload.BackColor = System.Drawing.Color.Transparent
        Me.fotoload.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.fotoload.ForeColor = System.Drawing.Color.White
        Me.fotoload.Location = New System.Drawing.Point(446, 237)
        Me.fotoload.Name = "fotoload"
        Me.fotoload.Size = New System.Drawing.Size(186, 13)
        Me.fotoload.TabIndex = 9
        Me.fotoload.Text = "Ładowanie zdjęć może chwile zająć"
        '
        'select3
        '
        Me.select3.AutoSize = True
        Me.select3.BackColor = System.Drawing.Color.Transparent
        Me.select3.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.select3.ForeColor = System.Drawing.Color.White
        Me.select3.Location = New System.Drawing.Point(216, 281)
        Me.select3.Name = "select3"
        Me.select3.Size = New System.Drawing.Size(125, 13)
        Me.select3.TabIndex = 7
        Me.select3.Text = "Wybierz autobus z listy"
        '
        'select2
        '
        Me.select2.AutoSize = True
        Me.select2.BackColor = System.Drawing.Color.Transparent
        Me.select2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.select2.ForeColor = System.Drawing.Color.White
        Me.select2.Location = New System.Drawing.Point(216, 259)
        Me.select2.Name = "select2"
        Me.select2.Size = New System.Drawing.Size(125, 13)
        Me.select2.TabIndex = 6
        Me.select2.Text = "Wybierz autobus z listy"
        '
        'select1
        '
        Me.select1.AutoSize = True
        Me.select1.BackColor = System.Drawing.Color.Transparent
        Me.select1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.select1.ForeColor = System.Drawing.Color.White
        Me.select1.Location = New System.Drawing.Point(216, 237)
        Me.select1.Name = "select1"
        Me.select1.Size = New System.Drawing.Size(125, 13)
        Me.select1.TabIndex = 5
        Me.select1.Text = "Wybierz autobus z listy"
        '
        'waga
        '
        Me.waga.AutoSize = True
        Me.waga.BackColor = System.Drawing.Color.Transparent
        Me.waga.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.waga.ForeColor = System.Drawing.Color.White
        Me.waga.Location = New System.Drawing.Point(137, 281)
        Me.waga.Name = "waga"
        Me.waga.Size = New System.Drawing.Size(68, 13)
        Me.waga.TabIndex = 4
        Me.waga.Text = "Waga Pliku:"
        '
        'autor
        '
        Me.autor.AutoSize = True
        Me.autor.BackColor = System.Drawing.Color.Transparent
        Me.autor.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.autor.ForeColor = System.Drawing.Color.White
        Me.autor.Location = New System.Drawing.Point(137, 259)
        Me.autor.Name = "autor"
        Me.autor.Size = New System.Drawing.Size(39, 13)
        Me.autor.TabIndex = 3
        Me.autor.Text = "Autor:"
        '
        'nazwa
        '
        Me.nazwa.AutoSize = True
        Me.nazwa.BackColor = System.Drawing.Color.Transparent
        Me.nazwa.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nazwa.ForeColor = System.Drawing.Color.White
        Me.nazwa.Location = New System.Drawing.Point(137, 237)
        Me.nazwa.Name = "nazwa"
        Me.nazwa.Size = New System.Drawing.Size(44, 13)
        Me.nazwa.TabIndex = 2
        Me.nazwa.Text = "Nazwa:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(131, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(504, 234)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'FlatListBox1
        '
        Me.FlatListBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.FlatListBox1.items = New String() {""}
        Me.FlatListBox1.Location = New System.Drawing.Point(0, 0)
        Me.FlatListBox1.Name = "FlatListBox1"
        Me.FlatListBox1.SelectedColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.FlatListBox1.Size = New System.Drawing.Size(131, 370)
        Me.FlatListBox1.TabIndex = 0
        '
        'maptab
        '
        Me.maptab.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.maptab.Controls.Add(Me.usnbtn2)
        Me.maptab.Controls.Add(Me.infomap)
        Me.maptab.Controls.Add(Me.infolabel2)
        Me.maptab.Controls.Add(Me.fotoload2)
        Me.maptab.Controls.Add(Me.downbtn2)
        Me.maptab.Controls.Add(Me.selwaga)
        Me.maptab.Controls.Add(Me.selautor)
        Me.maptab.Controls.Add(Me.selnazwa)
        Me.maptab.Controls.Add(Me.waga22)
        Me.maptab.Controls.Add(Me.autor22)
        Me.maptab.Controls.Add(Me.nazwa22)
        Me.maptab.Controls.Add(Me.FlatListBox2)
        Me.maptab.Controls.Add(Me.PictureBox2)
        Me.maptab.Location = New System.Drawing.Point(4, 44)
        Me.maptab.Name = "maptab"
        Me.maptab.Padding = New System.Windows.Forms.Padding(3)
        Me.maptab.Size = New System.Drawing.Size(635, 369)
        Me.maptab.TabIndex = 1
        Me.maptab.Text = "Mapy"
        '
        'usnbtn2
        '
        Me.usnbtn2.BackColor = System.Drawing.Color.Transparent
        Me.usnbtn2.BaseColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.usnbtn2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.usnbtn2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.usnbtn2.Location = New System.Drawing.Point(433, 267)
        Me.usnbtn2.Name = "usnbtn2"
        Me.usnbtn2.Rounded = False
        Me.usnbtn2.Size = New System.Drawing.Size(199, 27)
        Me.usnbtn2.TabIndex = 21
        Me.usnbtn2.Text = "Usuń"
        Me.usnbtn2.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'infomap
        '
        Me.infomap.AutoSize = True
        Me.infomap.BackColor = System.Drawing.Color.Transparent
        Me.infomap.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.infomap.ForeColor = System.Drawing.Color.White
        Me.infomap.Location = New System.Drawing.Point(207, 311)
        Me.infomap.Name = "infomap"
        Me.infomap.Size = New System.Drawing.Size(262, 13)
        Me.infomap.TabIndex = 20
        Me.infomap.Text = "Wybierz język poniżej / Choose a language below"
        '
        'infolabel2
        '
        Me.infolabel2.AutoSize = True
        Me.infolabel2.BackColor = System.Drawing.Color.Transparent
        Me.infolabel2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.infolabel2.ForeColor = System.Drawing.Color.White
        Me.infolabel2.Location = New System.Drawing.Point(137, 311)
        Me.infolabel2.Name = "infolabel2"
        Me.infolabel2.Size = New System.Drawing.Size(64, 13)
        Me.infolabel2.TabIndex = 19
        Me.infolabel2.Text = "Informacje:"
        '
        'fotoload2
        '
        Me.fotoload2.AutoSize = True
        Me.fotoload2.BackColor = System.Drawing.Color.Transparent
        Me.fotoload2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.fotoload2.ForeColor = System.Drawing.Color.White
        Me.fotoload2.Location = New System.Drawing.Point(446, 237)
        Me.fotoload2.Name = "fotoload2"
        Me.fotoload2.Size = New System.Drawing.Size(186, 13)
        Me.fotoload2.TabIndex = 18
        Me.fotoload2.Text = "Ładowanie zdjęć może chwile zająć"
        '
        'downbtn2
        '
        Me.downbtn2.BackColor = System.Drawing.Color.Transparent
        Me.downbtn2.BaseColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.downbtn2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.downbtn2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.downbtn2.Location = New System.Drawing.Point(433, 267)
        Me.downbtn2.Name = "downbtn2"
        Me.downbtn2.Rounded = False
        Me.downbtn2.Size = New System.Drawing.Size(199, 27)
        Me.downbtn2.TabIndex = 17
        Me.downbtn2.Text = "Instalacja"
        Me.downbtn2.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'selwaga
        '
        Me.selwaga.AutoSize = True
        Me.selwaga.BackColor = System.Drawing.Color.Transparent
        Me.selwaga.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.selwaga.ForeColor = System.Drawing.Color.White
        Me.selwaga.Location = New System.Drawing.Point(216, 281)
        Me.selwaga.Name = "selwaga"
        Me.selwaga.Size = New System.Drawing.Size(110, 13)
        Me.selwaga.TabIndex = 16
        Me.selwaga.Text = "Wybierz mapę z listy"
        '
        'selautor
        '
        Me.selautor.AutoSize = True
        Me.selautor.BackColor = System.Drawing.Color.Transparent
        Me.selautor.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.selautor.ForeColor = System.Drawing.Color.White
        Me.selautor.Location = New System.Drawing.Point(216, 259)
        Me.selautor.Name = "selautor"
        Me.selautor.Size = New System.Drawing.Size(110, 13)
        Me.selautor.TabIndex = 15
        Me.selautor.Text = "Wybierz mapę z listy"
        '
        'selnazwa
        '
        Me.selnazwa.AutoSize = True
        Me.selnazwa.BackColor = System.Drawing.Color.Transparent
        Me.selnazwa.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.selnazwa.ForeColor = System.Drawing.Color.White
        Me.selnazwa.Location = New System.Drawing.Point(216, 237)
        Me.selnazwa.Name = "selnazwa"
        Me.selnazwa.Size = New System.Drawing.Size(110, 13)
        Me.selnazwa.TabIndex = 14
        Me.selnazwa.Text = "Wybierz mapę z listy"
        '
        'waga22
        '
        Me.waga22.AutoSize = True
        Me.waga22.BackColor = System.Drawing.Color.Transparent
        Me.waga22.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.waga22.ForeColor = System.Drawing.Color.White
        Me.waga22.Location = New System.Drawing.Point(137, 281)
        Me.waga22.Name = "waga22"
        Me.waga22.Size = New System.Drawing.Size(68, 13)
        Me.waga22.TabIndex = 13
        Me.waga22.Text = "Waga Pliku:"
        '
        'autor22
        '
        Me.autor22.AutoSize = True
        Me.autor22.BackColor = System.Drawing.Color.Transparent
        Me.autor22.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.autor22.ForeColor = System.Drawing.Color.White
        Me.autor22.Location = New System.Drawing.Point(137, 259)
        Me.autor22.Name = "autor22"
        Me.autor22.Size = New System.Drawing.Size(39, 13)
        Me.autor22.TabIndex = 12
        Me.autor22.Text = "Autor:"
        '
        'nazwa22
        '
        Me.nazwa22.AutoSize = True
        Me.nazwa22.BackColor = System.Drawing.Color.Transparent
        Me.nazwa22.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nazwa22.ForeColor = System.Drawing.Color.White
        Me.nazwa22.Location = New System.Drawing.Point(137, 237)
        Me.nazwa22.Name = "nazwa22"
        Me.nazwa22.Size = New System.Drawing.Size(44, 13)
        Me.nazwa22.TabIndex = 11
        Me.nazwa22.Text = "Nazwa:"
        '
        'FlatListBox2
        '
        Me.FlatListBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.FlatListBox2.items = New String() {""}
        Me.FlatListBox2.Location = New System.Drawing.Point(0, 0)
        Me.FlatListBox2.Name = "FlatListBox2"
        Me.FlatListBox2.SelectedColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.FlatListBox2.Size = New System.Drawing.Size(131, 370)
        Me.FlatListBox2.TabIndex = 9
        Me.FlatListBox2.Text = "FlatListBox2"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(131, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(504, 234)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'FlatMini1
        '
        Me.FlatMini1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlatMini1.BackColor = System.Drawing.Color.White
        Me.FlatMini1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(49, Byte), Integer))
        Me.FlatMini1.Font = New System.Drawing.Font("Marlett", 12.0!)
        Me.FlatMini1.Location = New System.Drawing.Point(589, 12)
        Me.FlatMini1.Name = "FlatMini1"
        Me.FlatMini1.Size = New System.Drawing.Size(18, 18)
        Me.FlatMini1.TabIndex = 2
        Me.FlatMini1.Text = "FlatMini1"
        Me.FlatMini1.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatClose1
        '
        Me.FlatClose1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlatClose1.BackColor = System.Drawing.Color.White
        Me.FlatClose1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.FlatClose1.Font = New System.Drawing.Font("Marlett", 10.0!)
        Me.FlatClose1.Location = New System.Drawing.Point(613, 13)
        Me.FlatClose1.Name = "FlatClose1"
        Me.FlatClose1.Size = New System.Drawing.Size(18, 18)
        Me.FlatClose1.TabIndex = 1
        Me.FlatClose1.Text = "FlatClose1"
        Me.FlatClose1.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 473)
        Me.Controls.Add(Me.skin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OMEI Easy Mod Installer 1.4.1"
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        Me.skin.ResumeLayout(False)
        Me.skin.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabsy.ResumeLayout(False)
        Me.bustab.ResumeLayout(False)
        Me.bustab.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.maptab.ResumeLayout(False)
        Me.maptab.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents skin As OEMI_1._3.FormSkin
    Friend WithEvents FlatMini1 As OEMI_1._3.FlatMini
    Friend WithEvents FlatClose1 As OEMI_1._3.FlatClose
    Friend WithEvents Tabsy As OEMI_1._3.FlatTabControl
    Friend WithEvents bustab As System.Windows.Forms.TabPage
    Friend WithEvents infobus As OEMI_1._3.FlatLabel
    Friend WithEvents infolabel1 As OEMI_1._3.FlatLabel
    Friend WithEvents fotoload As OEMI_1._3.FlatLabel
    Friend WithEvents select3 As OEMI_1._3.FlatLabel
    Friend WithEvents select2 As OEMI_1._3.FlatLabel
    Friend WithEvents select1 As OEMI_1._3.FlatLabel
    Friend WithEvents waga As OEMI_1._3.FlatLabel
    Friend WithEvents autor As OEMI_1._3.FlatLabel
    Friend WithEvents nazwa As OEMI_1._3.FlatLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FlatListBox1 As OEMI_1._3.FlatListBox
    Friend WithEvents maptab As System.Windows.Forms.TabPage
    Friend WithEvents infomap As OEMI_1._3.FlatLabel
    Friend WithEvents infolabel2 As OEMI_1._3.FlatLabel
    Friend WithEvents fotoload2 As OEMI_1._3.FlatLabel
    Friend WithEvents downbtn2 As OEMI_1._3.FlatButton
    Friend WithEvents selwaga As OEMI_1._3.FlatLabel
    Friend WithEvents selautor As OEMI_1._3.FlatLabel
    Friend WithEvents selnazwa As OEMI_1._3.FlatLabel
    Friend WithEvents waga22 As OEMI_1._3.FlatLabel
    Friend WithEvents autor22 As OEMI_1._3.FlatLabel
    Friend WithEvents nazwa22 As OEMI_1._3.FlatLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents FlatListBox2 As OEMI_1._3.FlatListBox
    Friend WithEvents downbtnmod As OEMI_1._3.FlatButton
    Friend WithEvents statusbar As OEMI_1._3.FlatStatusBar
    Friend WithEvents usnbtn As OEMI_1._3.FlatButton
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents aktualizacje As OEMI_1._3.FlatButton
    Friend WithEvents anglielski As System.Windows.Forms.RadioButton
    Friend WithEvents polski As System.Windows.Forms.RadioButton
    Friend WithEvents usnbtn2 As OEMI_1._3.FlatButton

End Class
