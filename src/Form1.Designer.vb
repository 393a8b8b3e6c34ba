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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.ComboBox_Convertir = New System.Windows.Forms.ComboBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar_ImageMixer = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel_Nb = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_Etat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ComboBox_Wallpaper = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Redim = New System.Windows.Forms.ComboBox()
        Me.CheckBox_Convert = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Redim = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Filigrane = New System.Windows.Forms.ComboBox()
        Me.CheckBox_Filigrane = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Wallpaper = New System.Windows.Forms.CheckBox()
        Me.ComboBox_Filigrane_Size = New System.Windows.Forms.ComboBox()
        Me.Button_Out = New System.Windows.Forms.Button()
        Me.TextBox_Renommer = New System.Windows.Forms.TextBox()
        Me.CheckBox_Renommer = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown_NB_digit = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown_Start_Digit = New System.Windows.Forms.NumericUpDown()
        Me.Label_Renommer_Start = New System.Windows.Forms.Label()
        Me.Label_Renommer_NB_digit = New System.Windows.Forms.Label()
        Me.Label_Filigrane_Size = New System.Windows.Forms.Label()
        Me.Label_Filigrane_Emplacement = New System.Windows.Forms.Label()
        Me.PictureBox_Logo = New System.Windows.Forms.PictureBox()
        Me.Button_Mixer = New System.Windows.Forms.Button()
        Me.Button_Select = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiligraneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AfficherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageGIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FrançaisToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnglaisToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HautToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Delay_AnimGIF = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox_AnimGIF = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_Opacity = New System.Windows.Forms.Label()
        Me.TB_Opacity = New System.Windows.Forms.TrackBar()
        Me.CheckBox_45 = New System.Windows.Forms.CheckBox()
        Me.btn_filigrane = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NumericUpDown_NB_digit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Start_Digit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Delay_AnimGIF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TB_Opacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OFD
        '
        Me.OFD.FileName = "OpenFileDialog"
        '
        'ComboBox_Convertir
        '
        Me.ComboBox_Convertir.FormattingEnabled = True
        Me.ComboBox_Convertir.Items.AddRange(New Object() {"BMP", "GIF", "JPG", "PNG"})
        Me.ComboBox_Convertir.Location = New System.Drawing.Point(321, 13)
        Me.ComboBox_Convertir.Name = "ComboBox_Convertir"
        Me.ComboBox_Convertir.Size = New System.Drawing.Size(53, 21)
        Me.ComboBox_Convertir.TabIndex = 4
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar_ImageMixer, Me.ToolStripStatusLabel_Nb, Me.ToolStripStatusLabel_Etat})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 477)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(389, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar_ImageMixer
        '
        Me.ToolStripProgressBar_ImageMixer.Name = "ToolStripProgressBar_ImageMixer"
        Me.ToolStripProgressBar_ImageMixer.Size = New System.Drawing.Size(100, 16)
        '
        'ToolStripStatusLabel_Nb
        '
        Me.ToolStripStatusLabel_Nb.Name = "ToolStripStatusLabel_Nb"
        Me.ToolStripStatusLabel_Nb.Size = New System.Drawing.Size(24, 17)
        Me.ToolStripStatusLabel_Nb.Text = "0/0"
        '
        'ToolStripStatusLabel_Etat
        '
        Me.ToolStripStatusLabel_Etat.Name = "ToolStripStatusLabel_Etat"
        Me.ToolStripStatusLabel_Etat.Size = New System.Drawing.Size(248, 17)
        Me.ToolStripStatusLabel_Etat.Spring = True
        Me.ToolStripStatusLabel_Etat.Text = "Prêt"
        Me.ToolStripStatusLabel_Etat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Wallpaper
        '
        Me.ComboBox_Wallpaper.FormattingEnabled = True
        Me.ComboBox_Wallpaper.Items.AddRange(New Object() {"Optimiser", "Centrer", "Etirer"})
        Me.ComboBox_Wallpaper.Location = New System.Drawing.Point(196, 37)
        Me.ComboBox_Wallpaper.Name = "ComboBox_Wallpaper"
        Me.ComboBox_Wallpaper.Size = New System.Drawing.Size(178, 21)
        Me.ComboBox_Wallpaper.TabIndex = 7
        '
        'ComboBox_Redim
        '
        Me.ComboBox_Redim.FormattingEnabled = True
        Me.ComboBox_Redim.Items.AddRange(New Object() {"160", "200", "320", "480", "550", "640", "800", "1024", "1280", "1920"})
        Me.ComboBox_Redim.Location = New System.Drawing.Point(321, 40)
        Me.ComboBox_Redim.Name = "ComboBox_Redim"
        Me.ComboBox_Redim.Size = New System.Drawing.Size(53, 21)
        Me.ComboBox_Redim.TabIndex = 10
        '
        'CheckBox_Convert
        '
        Me.CheckBox_Convert.AutoSize = True
        Me.CheckBox_Convert.Location = New System.Drawing.Point(196, 15)
        Me.CheckBox_Convert.Name = "CheckBox_Convert"
        Me.CheckBox_Convert.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox_Convert.TabIndex = 11
        Me.CheckBox_Convert.Text = "Convertir"
        Me.CheckBox_Convert.UseVisualStyleBackColor = True
        '
        'CheckBox_Redim
        '
        Me.CheckBox_Redim.AutoSize = True
        Me.CheckBox_Redim.Location = New System.Drawing.Point(196, 42)
        Me.CheckBox_Redim.Name = "CheckBox_Redim"
        Me.CheckBox_Redim.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox_Redim.TabIndex = 12
        Me.CheckBox_Redim.Text = "Redimensionner"
        Me.CheckBox_Redim.UseVisualStyleBackColor = True
        '
        'ComboBox_Filigrane
        '
        Me.ComboBox_Filigrane.FormattingEnabled = True
        Me.ComboBox_Filigrane.Location = New System.Drawing.Point(274, 126)
        Me.ComboBox_Filigrane.Name = "ComboBox_Filigrane"
        Me.ComboBox_Filigrane.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox_Filigrane.TabIndex = 13
        '
        'CheckBox_Filigrane
        '
        Me.CheckBox_Filigrane.AutoSize = True
        Me.CheckBox_Filigrane.Location = New System.Drawing.Point(196, 14)
        Me.CheckBox_Filigrane.Name = "CheckBox_Filigrane"
        Me.CheckBox_Filigrane.Size = New System.Drawing.Size(65, 17)
        Me.CheckBox_Filigrane.TabIndex = 14
        Me.CheckBox_Filigrane.Text = "Filigrane"
        Me.CheckBox_Filigrane.UseVisualStyleBackColor = True
        '
        'CheckBox_Wallpaper
        '
        Me.CheckBox_Wallpaper.AutoSize = True
        Me.CheckBox_Wallpaper.Location = New System.Drawing.Point(196, 14)
        Me.CheckBox_Wallpaper.Name = "CheckBox_Wallpaper"
        Me.CheckBox_Wallpaper.Size = New System.Drawing.Size(88, 17)
        Me.CheckBox_Wallpaper.TabIndex = 15
        Me.CheckBox_Wallpaper.Text = "Fond d'écran"
        Me.CheckBox_Wallpaper.UseVisualStyleBackColor = True
        '
        'ComboBox_Filigrane_Size
        '
        Me.ComboBox_Filigrane_Size.FormattingEnabled = True
        Me.ComboBox_Filigrane_Size.Items.AddRange(New Object() {"10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.ComboBox_Filigrane_Size.Location = New System.Drawing.Point(320, 99)
        Me.ComboBox_Filigrane_Size.Name = "ComboBox_Filigrane_Size"
        Me.ComboBox_Filigrane_Size.Size = New System.Drawing.Size(53, 21)
        Me.ComboBox_Filigrane_Size.TabIndex = 16
        '
        'Button_Out
        '
        Me.Button_Out.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Out.Location = New System.Drawing.Point(196, 64)
        Me.Button_Out.Name = "Button_Out"
        Me.Button_Out.Size = New System.Drawing.Size(178, 25)
        Me.Button_Out.TabIndex = 17
        Me.Button_Out.Text = "Ouvrir dossier destination"
        Me.Button_Out.UseVisualStyleBackColor = True
        '
        'TextBox_Renommer
        '
        Me.TextBox_Renommer.Location = New System.Drawing.Point(273, 67)
        Me.TextBox_Renommer.Name = "TextBox_Renommer"
        Me.TextBox_Renommer.Size = New System.Drawing.Size(101, 20)
        Me.TextBox_Renommer.TabIndex = 18
        '
        'CheckBox_Renommer
        '
        Me.CheckBox_Renommer.AutoSize = True
        Me.CheckBox_Renommer.Location = New System.Drawing.Point(196, 69)
        Me.CheckBox_Renommer.Name = "CheckBox_Renommer"
        Me.CheckBox_Renommer.Size = New System.Drawing.Size(77, 17)
        Me.CheckBox_Renommer.TabIndex = 19
        Me.CheckBox_Renommer.Text = "Renommer"
        Me.CheckBox_Renommer.UseVisualStyleBackColor = True
        '
        'NumericUpDown_NB_digit
        '
        Me.NumericUpDown_NB_digit.Location = New System.Drawing.Point(320, 119)
        Me.NumericUpDown_NB_digit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_NB_digit.Name = "NumericUpDown_NB_digit"
        Me.NumericUpDown_NB_digit.Size = New System.Drawing.Size(53, 20)
        Me.NumericUpDown_NB_digit.TabIndex = 20
        Me.NumericUpDown_NB_digit.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'NumericUpDown_Start_Digit
        '
        Me.NumericUpDown_Start_Digit.Location = New System.Drawing.Point(320, 93)
        Me.NumericUpDown_Start_Digit.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumericUpDown_Start_Digit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_Start_Digit.Name = "NumericUpDown_Start_Digit"
        Me.NumericUpDown_Start_Digit.Size = New System.Drawing.Size(53, 20)
        Me.NumericUpDown_Start_Digit.TabIndex = 21
        Me.NumericUpDown_Start_Digit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label_Renommer_Start
        '
        Me.Label_Renommer_Start.AutoSize = True
        Me.Label_Renommer_Start.Location = New System.Drawing.Point(212, 95)
        Me.Label_Renommer_Start.Name = "Label_Renommer_Start"
        Me.Label_Renommer_Start.Size = New System.Drawing.Size(72, 13)
        Me.Label_Renommer_Start.TabIndex = 22
        Me.Label_Renommer_Start.Text = "Commencer à"
        '
        'Label_Renommer_NB_digit
        '
        Me.Label_Renommer_NB_digit.AutoSize = True
        Me.Label_Renommer_NB_digit.Location = New System.Drawing.Point(212, 121)
        Me.Label_Renommer_NB_digit.Name = "Label_Renommer_NB_digit"
        Me.Label_Renommer_NB_digit.Size = New System.Drawing.Size(96, 13)
        Me.Label_Renommer_NB_digit.TabIndex = 23
        Me.Label_Renommer_NB_digit.Text = "Nombre de chiffres"
        '
        'Label_Filigrane_Size
        '
        Me.Label_Filigrane_Size.AutoSize = True
        Me.Label_Filigrane_Size.Location = New System.Drawing.Point(193, 102)
        Me.Label_Filigrane_Size.Name = "Label_Filigrane_Size"
        Me.Label_Filigrane_Size.Size = New System.Drawing.Size(114, 13)
        Me.Label_Filigrane_Size.TabIndex = 24
        Me.Label_Filigrane_Size.Text = "Taille (en % de l'image)"
        '
        'Label_Filigrane_Emplacement
        '
        Me.Label_Filigrane_Emplacement.AutoSize = True
        Me.Label_Filigrane_Emplacement.Location = New System.Drawing.Point(193, 129)
        Me.Label_Filigrane_Emplacement.Name = "Label_Filigrane_Emplacement"
        Me.Label_Filigrane_Emplacement.Size = New System.Drawing.Size(71, 13)
        Me.Label_Filigrane_Emplacement.TabIndex = 26
        Me.Label_Filigrane_Emplacement.Text = "Emplacement"
        '
        'PictureBox_Logo
        '
        Me.PictureBox_Logo.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox_Logo.Location = New System.Drawing.Point(6, 14)
        Me.PictureBox_Logo.Name = "PictureBox_Logo"
        Me.PictureBox_Logo.Size = New System.Drawing.Size(184, 130)
        Me.PictureBox_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox_Logo.TabIndex = 9
        Me.PictureBox_Logo.TabStop = False
        '
        'Button_Mixer
        '
        Me.Button_Mixer.Image = My.Resources.Resources.ok
        Me.Button_Mixer.Location = New System.Drawing.Point(6, 14)
        Me.Button_Mixer.Name = "Button_Mixer"
        Me.Button_Mixer.Size = New System.Drawing.Size(184, 75)
        Me.Button_Mixer.TabIndex = 1
        Me.Button_Mixer.UseVisualStyleBackColor = True
        '
        'Button_Select
        '
        Me.Button_Select.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Select.Image = My.Resources.Resources.carton_3
        Me.Button_Select.Location = New System.Drawing.Point(6, 13)
        Me.Button_Select.Name = "Button_Select"
        Me.Button_Select.Size = New System.Drawing.Size(184, 151)
        Me.Button_Select.TabIndex = 0
        Me.Button_Select.Text = "Selectionner ou déposer des images ici ..."
        Me.Button_Select.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.AfficherToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(389, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirToolStripMenuItem, Me.FiligraneToolStripMenuItem, Me.ToolStripMenuItem2, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.FichierToolStripMenuItem.Text = "Fichier"
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.OuvrirToolStripMenuItem.Text = "Ouvrir..."
        '
        'FiligraneToolStripMenuItem
        '
        Me.FiligraneToolStripMenuItem.Name = "FiligraneToolStripMenuItem"
        Me.FiligraneToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FiligraneToolStripMenuItem.Text = "Filigrane..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        Me.QuitterToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.QuitterToolStripMenuItem.Text = "Quitter"
        '
        'AfficherToolStripMenuItem
        '
        Me.AfficherToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImageGIFToolStripMenuItem})
        Me.AfficherToolStripMenuItem.Name = "AfficherToolStripMenuItem"
        Me.AfficherToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.AfficherToolStripMenuItem.Text = "Afficher"
        '
        'ImageGIFToolStripMenuItem
        '
        Me.ImageGIFToolStripMenuItem.Name = "ImageGIFToolStripMenuItem"
        Me.ImageGIFToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ImageGIFToolStripMenuItem.Text = "Image GIF"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguesToolStripMenuItem, Me.ProcessusToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'LanguesToolStripMenuItem
        '
        Me.LanguesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FrançaisToolStripMenuItem1, Me.AnglaisToolStripMenuItem1})
        Me.LanguesToolStripMenuItem.Name = "LanguesToolStripMenuItem"
        Me.LanguesToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.LanguesToolStripMenuItem.Text = "Langues"
        '
        'FrançaisToolStripMenuItem1
        '
        Me.FrançaisToolStripMenuItem1.Name = "FrançaisToolStripMenuItem1"
        Me.FrançaisToolStripMenuItem1.Size = New System.Drawing.Size(117, 22)
        Me.FrançaisToolStripMenuItem1.Text = "Français"
        '
        'AnglaisToolStripMenuItem1
        '
        Me.AnglaisToolStripMenuItem1.Name = "AnglaisToolStripMenuItem1"
        Me.AnglaisToolStripMenuItem1.Size = New System.Drawing.Size(117, 22)
        Me.AnglaisToolStripMenuItem1.Text = "Anglais"
        '
        'ProcessusToolStripMenuItem
        '
        Me.ProcessusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HautToolStripMenuItem, Me.NormalToolStripMenuItem, Me.BasToolStripMenuItem})
        Me.ProcessusToolStripMenuItem.Name = "ProcessusToolStripMenuItem"
        Me.ProcessusToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ProcessusToolStripMenuItem.Text = "Processus"
        '
        'HautToolStripMenuItem
        '
        Me.HautToolStripMenuItem.Name = "HautToolStripMenuItem"
        Me.HautToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.HautToolStripMenuItem.Text = "Haut"
        '
        'NormalToolStripMenuItem
        '
        Me.NormalToolStripMenuItem.Name = "NormalToolStripMenuItem"
        Me.NormalToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.NormalToolStripMenuItem.Text = "Normal"
        '
        'BasToolStripMenuItem
        '
        Me.BasToolStripMenuItem.Name = "BasToolStripMenuItem"
        Me.BasToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.BasToolStripMenuItem.Text = "Bas"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AProposToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        Me.AProposToolStripMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.AProposToolStripMenuItem.Text = "A propos..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Delay_AnimGIF)
        Me.GroupBox1.Controls.Add(Me.CheckBox_AnimGIF)
        Me.GroupBox1.Controls.Add(Me.Button_Select)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Convertir)
        Me.GroupBox1.Controls.Add(Me.ComboBox_Redim)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Convert)
        Me.GroupBox1.Controls.Add(Me.Label_Renommer_NB_digit)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Redim)
        Me.GroupBox1.Controls.Add(Me.Label_Renommer_Start)
        Me.GroupBox1.Controls.Add(Me.TextBox_Renommer)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown_Start_Digit)
        Me.GroupBox1.Controls.Add(Me.CheckBox_Renommer)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown_NB_digit)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(379, 174)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        '
        'Delay_AnimGIF
        '
        Me.Delay_AnimGIF.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Delay_AnimGIF.Location = New System.Drawing.Point(320, 145)
        Me.Delay_AnimGIF.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Delay_AnimGIF.Name = "Delay_AnimGIF"
        Me.Delay_AnimGIF.Size = New System.Drawing.Size(53, 20)
        Me.Delay_AnimGIF.TabIndex = 25
        Me.Delay_AnimGIF.Value = New Decimal(New Integer() {150, 0, 0, 0})
        '
        'CheckBox_AnimGIF
        '
        Me.CheckBox_AnimGIF.AutoSize = True
        Me.CheckBox_AnimGIF.Location = New System.Drawing.Point(196, 146)
        Me.CheckBox_AnimGIF.Name = "CheckBox_AnimGIF"
        Me.CheckBox_AnimGIF.Size = New System.Drawing.Size(113, 17)
        Me.CheckBox_AnimGIF.TabIndex = 24
        Me.CheckBox_AnimGIF.Text = "Image Animé (GIF)"
        Me.CheckBox_AnimGIF.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label_Opacity)
        Me.GroupBox2.Controls.Add(Me.TB_Opacity)
        Me.GroupBox2.Controls.Add(Me.CheckBox_45)
        Me.GroupBox2.Controls.Add(Me.btn_filigrane)
        Me.GroupBox2.Controls.Add(Me.PictureBox_Logo)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Filigrane)
        Me.GroupBox2.Controls.Add(Me.Label_Filigrane_Emplacement)
        Me.GroupBox2.Controls.Add(Me.CheckBox_Filigrane)
        Me.GroupBox2.Controls.Add(Me.ComboBox_Filigrane_Size)
        Me.GroupBox2.Controls.Add(Me.Label_Filigrane_Size)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 207)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(379, 155)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        '
        'Label_Opacity
        '
        Me.Label_Opacity.AutoSize = True
        Me.Label_Opacity.Location = New System.Drawing.Point(193, 75)
        Me.Label_Opacity.Name = "Label_Opacity"
        Me.Label_Opacity.Size = New System.Drawing.Size(73, 13)
        Me.Label_Opacity.TabIndex = 30
        Me.Label_Opacity.Text = "Transparence"
        '
        'TB_Opacity
        '
        Me.TB_Opacity.LargeChange = 1
        Me.TB_Opacity.Location = New System.Drawing.Point(196, 43)
        Me.TB_Opacity.Maximum = 9
        Me.TB_Opacity.Minimum = 1
        Me.TB_Opacity.Name = "TB_Opacity"
        Me.TB_Opacity.Size = New System.Drawing.Size(177, 45)
        Me.TB_Opacity.TabIndex = 29
        Me.TB_Opacity.Value = 1
        '
        'CheckBox_45
        '
        Me.CheckBox_45.AutoSize = True
        Me.CheckBox_45.Location = New System.Drawing.Point(273, 14)
        Me.CheckBox_45.Name = "CheckBox_45"
        Me.CheckBox_45.Size = New System.Drawing.Size(42, 17)
        Me.CheckBox_45.TabIndex = 28
        Me.CheckBox_45.Text = "45°"
        Me.CheckBox_45.UseVisualStyleBackColor = True
        '
        'btn_filigrane
        '
        Me.btn_filigrane.Location = New System.Drawing.Point(320, 11)
        Me.btn_filigrane.Name = "btn_filigrane"
        Me.btn_filigrane.Size = New System.Drawing.Size(53, 20)
        Me.btn_filigrane.TabIndex = 27
        Me.btn_filigrane.Text = "..."
        Me.btn_filigrane.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button_Mixer)
        Me.GroupBox3.Controls.Add(Me.ComboBox_Wallpaper)
        Me.GroupBox3.Controls.Add(Me.CheckBox_Wallpaper)
        Me.GroupBox3.Controls.Add(Me.Button_Out)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 368)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(379, 97)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ColorDialog
        '
        Me.ColorDialog.Color = System.Drawing.Color.White
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(389, 499)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ImagesMixer"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NumericUpDown_NB_digit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Start_Digit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Delay_AnimGIF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TB_Opacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button_Select As System.Windows.Forms.Button
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button_Mixer As System.Windows.Forms.Button
    Friend WithEvents ComboBox_Convertir As System.Windows.Forms.ComboBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar_ImageMixer As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel_Nb As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Etat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ComboBox_Wallpaper As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox_Redim As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_Convert As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Redim As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Filigrane As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox_Filigrane As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Wallpaper As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox_Filigrane_Size As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Out As System.Windows.Forms.Button
    Friend WithEvents TextBox_Renommer As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Renommer As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown_NB_digit As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown_Start_Digit As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Renommer_Start As System.Windows.Forms.Label
    Friend WithEvents Label_Renommer_NB_digit As System.Windows.Forms.Label
    Friend WithEvents Label_Filigrane_Size As System.Windows.Forms.Label
    Friend WithEvents Label_Filigrane_Emplacement As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_filigrane As System.Windows.Forms.Button
    Friend WithEvents CheckBox_AnimGIF As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Delay_AnimGIF As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox_45 As System.Windows.Forms.CheckBox
    Friend WithEvents OuvrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FiligraneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AfficherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageGIFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TB_Opacity As System.Windows.Forms.TrackBar
    Friend WithEvents Label_Opacity As System.Windows.Forms.Label
    Friend WithEvents ColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FrançaisToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnglaisToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HautToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
