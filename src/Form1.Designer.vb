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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lstDevices = New System.Windows.Forms.ListView()
        Me.C1 = New System.Windows.Forms.ColumnHeader()
        Me.C2 = New System.Windows.Forms.ColumnHeader()
        Me.c4 = New System.Windows.Forms.ColumnHeader()
        Me.c5 = New System.Windows.Forms.ColumnHeader()
        Me.txtUsername = New Guna.UI2.WinForms.Guna2TextBox()
        Me.txtPassword = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Csorgula = New Guna.UI2.WinForms.Guna2Button()
        Me.Ccombo = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.txtdomain = New Guna.UI2.WinForms.Guna2TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tdb1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.DİLLERTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TÜRKÇETo = New System.Windows.Forms.ToolStripMenuItem()
        Me.İNGİLİZCETo = New System.Windows.Forms.ToolStripMenuItem()
        Me.YardımTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.HakkımdaTo = New System.Windows.Forms.ToolStripMenuItem()
        Me.cihazSayisi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblDeviceCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.KullaniciSayisi = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUserCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblIpWarning = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Csil = New Guna.UI2.WinForms.Guna2Button()
        Me.tabp = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabP1 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Cgün = New System.Windows.Forms.Label()
        Me.Chipara = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Caktifet = New Guna.UI2.WinForms.Guna2Button()
        Me.cihazara = New Guna.UI2.WinForms.Guna2TextBox()
        Me.Cpasifet = New Guna.UI2.WinForms.Guna2Button()
        Me.Cchek = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.TabP2 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Kcombo = New Guna.UI2.WinForms.Guna2ComboBox()
        Me.Ksil = New Guna.UI2.WinForms.Guna2Button()
        Me.Ksorgula = New Guna.UI2.WinForms.Guna2Button()
        Me.lstuser = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.TabP3 = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.Tmipara = New Guna.UI2.WinForms.Guna2TextBox()
        Me.TmcAktifet = New Guna.UI2.WinForms.Guna2Button()
        Me.lstch = New System.Windows.Forms.ListView()
        Me.co1 = New System.Windows.Forms.ColumnHeader()
        Me.co2 = New System.Windows.Forms.ColumnHeader()
        Me.co3 = New System.Windows.Forms.ColumnHeader()
        Me.co4 = New System.Windows.Forms.ColumnHeader()
        Me.TmcCheck = New Guna.UI2.WinForms.Guna2CheckBox()
        Me.tmcAra = New Guna.UI2.WinForms.Guna2TextBox()
        Me.TmcPasifet = New Guna.UI2.WinForms.Guna2Button()
        Me.TmcSil = New Guna.UI2.WinForms.Guna2Button()
        Me.TmcSorgula = New Guna.UI2.WinForms.Guna2Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.tabp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabp.SuspendLayout()
        Me.TabP1.SuspendLayout()
        Me.TabP2.SuspendLayout()
        Me.TabP3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstDevices
        '
        Me.lstDevices.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstDevices.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.C1, Me.C2, Me.c4, Me.c5})
        Me.lstDevices.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lstDevices.HideSelection = False
        Me.lstDevices.Location = New System.Drawing.Point(7, 96)
        Me.lstDevices.Name = "lstDevices"
        Me.lstDevices.Size = New System.Drawing.Size(907, 493)
        Me.lstDevices.TabIndex = 3
        Me.lstDevices.UseCompatibleStateImageBehavior = False
        Me.lstDevices.View = System.Windows.Forms.View.Details
        '
        'C1
        '
        Me.C1.Text = "Cihaz isimleri"
        Me.C1.Width = 243
        '
        'C2
        '
        Me.C2.Text = "ip Adres veya Etki Alanı"
        Me.C2.Width = 302
        '
        'c4
        '
        Me.c4.Text = "Durum"
        Me.c4.Width = 80
        '
        'c5
        '
        Me.c5.Text = "Son Login Zamanı"
        Me.c5.Width = 275
        '
        'txtUsername
        '
        Me.txtUsername.Animated = True
        Me.txtUsername.AutoRoundedCorners = True
        Me.txtUsername.BorderColor = System.Drawing.Color.IndianRed
        Me.txtUsername.BorderRadius = 16
        Me.txtUsername.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUsername.DefaultText = ""
        Me.txtUsername.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtUsername.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtUsername.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtUsername.DisabledState.Parent = Me.txtUsername
        Me.txtUsername.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtUsername.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUsername.FocusedState.Parent = Me.txtUsername
        Me.txtUsername.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtUsername.ForeColor = System.Drawing.Color.IndianRed
        Me.txtUsername.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtUsername.HoverState.Parent = Me.txtUsername
        Me.txtUsername.Location = New System.Drawing.Point(389, 16)
        Me.txtUsername.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUsername.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtUsername.PlaceholderText = "Kullanıcı Adı"
        Me.txtUsername.SelectedText = ""
        Me.txtUsername.ShadowDecoration.Parent = Me.txtUsername
        Me.txtUsername.Size = New System.Drawing.Size(197, 35)
        Me.txtUsername.TabIndex = 13
        '
        'txtPassword
        '
        Me.txtPassword.Animated = True
        Me.txtPassword.AutoRoundedCorners = True
        Me.txtPassword.BorderColor = System.Drawing.Color.IndianRed
        Me.txtPassword.BorderRadius = 17
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.DefaultText = ""
        Me.txtPassword.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtPassword.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtPassword.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPassword.DisabledState.Parent = Me.txtPassword
        Me.txtPassword.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtPassword.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPassword.FocusedState.Parent = Me.txtPassword
        Me.txtPassword.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtPassword.ForeColor = System.Drawing.Color.IndianRed
        Me.txtPassword.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtPassword.HoverState.Parent = Me.txtPassword
        Me.txtPassword.Location = New System.Drawing.Point(588, 15)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPassword.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPassword.PlaceholderText = "Parola"
        Me.txtPassword.SelectedText = ""
        Me.txtPassword.ShadowDecoration.Parent = Me.txtPassword
        Me.txtPassword.Size = New System.Drawing.Size(159, 36)
        Me.txtPassword.TabIndex = 14
        '
        'Csorgula
        '
        Me.Csorgula.Animated = True
        Me.Csorgula.AutoRoundedCorners = True
        Me.Csorgula.BorderRadius = 17
        Me.Csorgula.CheckedState.Parent = Me.Csorgula
        Me.Csorgula.CustomImages.Parent = Me.Csorgula
        Me.Csorgula.FillColor = System.Drawing.Color.IndianRed
        Me.Csorgula.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Csorgula.ForeColor = System.Drawing.Color.White
        Me.Csorgula.HoverState.Parent = Me.Csorgula
        Me.Csorgula.Location = New System.Drawing.Point(461, 34)
        Me.Csorgula.Name = "Csorgula"
        Me.Csorgula.ShadowDecoration.Parent = Me.Csorgula
        Me.Csorgula.Size = New System.Drawing.Size(108, 36)
        Me.Csorgula.TabIndex = 15
        Me.Csorgula.Text = "Sorgula"
        '
        'Ccombo
        '
        Me.Ccombo.Animated = True
        Me.Ccombo.AutoRoundedCorners = True
        Me.Ccombo.BackColor = System.Drawing.Color.Transparent
        Me.Ccombo.BorderColor = System.Drawing.Color.IndianRed
        Me.Ccombo.BorderRadius = 17
        Me.Ccombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Ccombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ccombo.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ccombo.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Ccombo.FocusedState.Parent = Me.Ccombo
        Me.Ccombo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Ccombo.ForeColor = System.Drawing.Color.IndianRed
        Me.Ccombo.HoverState.Parent = Me.Ccombo
        Me.Ccombo.ItemHeight = 30
        Me.Ccombo.ItemsAppearance.Parent = Me.Ccombo
        Me.Ccombo.Location = New System.Drawing.Point(249, 13)
        Me.Ccombo.Name = "Ccombo"
        Me.Ccombo.ShadowDecoration.Parent = Me.Ccombo
        Me.Ccombo.Size = New System.Drawing.Size(72, 36)
        Me.Ccombo.TabIndex = 17
        '
        'txtdomain
        '
        Me.txtdomain.Animated = True
        Me.txtdomain.AutoRoundedCorners = True
        Me.txtdomain.BorderColor = System.Drawing.Color.IndianRed
        Me.txtdomain.BorderRadius = 16
        Me.txtdomain.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtdomain.DefaultText = ""
        Me.txtdomain.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.txtdomain.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.txtdomain.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtdomain.DisabledState.Parent = Me.txtdomain
        Me.txtdomain.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.txtdomain.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtdomain.FocusedState.Parent = Me.txtdomain
        Me.txtdomain.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.txtdomain.ForeColor = System.Drawing.Color.IndianRed
        Me.txtdomain.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtdomain.HoverState.Parent = Me.txtdomain
        Me.txtdomain.Location = New System.Drawing.Point(195, 16)
        Me.txtdomain.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.txtdomain.Name = "txtdomain"
        Me.txtdomain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtdomain.PlaceholderText = "IP Adres / Domain"
        Me.txtdomain.SelectedText = ""
        Me.txtdomain.ShadowDecoration.Parent = Me.txtdomain
        Me.txtdomain.Size = New System.Drawing.Size(191, 35)
        Me.txtdomain.TabIndex = 12
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tdb1, Me.cihazSayisi, Me.lblDeviceCount, Me.ToolStripStatusLabel2, Me.KullaniciSayisi, Me.lblUserCount, Me.ToolStripStatusLabel5, Me.lblIpWarning})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 699)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(925, 27)
        Me.StatusStrip1.TabIndex = 21
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tdb1
        '
        Me.tdb1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DİLLERTo, Me.YardımTo, Me.HakkımdaTo})
        Me.tdb1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tdb1.Image = Global.DomainControl.My.Resources.Resources.menu
        Me.tdb1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tdb1.Name = "tdb1"
        Me.tdb1.Size = New System.Drawing.Size(108, 25)
        Me.tdb1.Text = "AYARLAR"
        '
        'DİLLERTo
        '
        Me.DİLLERTo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TÜRKÇETo, Me.İNGİLİZCETo})
        Me.DİLLERTo.Image = Global.DomainControl.My.Resources.Resources.dsec
        Me.DİLLERTo.Name = "DİLLERTo"
        Me.DİLLERTo.Size = New System.Drawing.Size(158, 26)
        Me.DİLLERTo.Text = "DİLLER"
        '
        'TÜRKÇETo
        '
        Me.TÜRKÇETo.Image = Global.DomainControl.My.Resources.Resources.tr32
        Me.TÜRKÇETo.Name = "TÜRKÇETo"
        Me.TÜRKÇETo.Size = New System.Drawing.Size(156, 26)
        Me.TÜRKÇETo.Text = "TÜRKÇE"
        '
        'İNGİLİZCETo
        '
        Me.İNGİLİZCETo.Image = Global.DomainControl.My.Resources.Resources.en32
        Me.İNGİLİZCETo.Name = "İNGİLİZCETo"
        Me.İNGİLİZCETo.Size = New System.Drawing.Size(156, 26)
        Me.İNGİLİZCETo.Text = "İNGİLİZCE"
        '
        'YardımTo
        '
        Me.YardımTo.Image = Global.DomainControl.My.Resources.Resources.die_info
        Me.YardımTo.Name = "YardımTo"
        Me.YardımTo.Size = New System.Drawing.Size(158, 26)
        Me.YardımTo.Text = "Yardım"
        '
        'HakkımdaTo
        '
        Me.HakkımdaTo.Image = Global.DomainControl.My.Resources.Resources.hakkimda32
        Me.HakkımdaTo.Name = "HakkımdaTo"
        Me.HakkımdaTo.Size = New System.Drawing.Size(158, 26)
        Me.HakkımdaTo.Text = "Hakkımda"
        '
        'cihazSayisi
        '
        Me.cihazSayisi.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cihazSayisi.Name = "cihazSayisi"
        Me.cihazSayisi.Size = New System.Drawing.Size(100, 22)
        Me.cihazSayisi.Text = "Cihaz Sayısı"
        '
        'lblDeviceCount
        '
        Me.lblDeviceCount.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblDeviceCount.Name = "lblDeviceCount"
        Me.lblDeviceCount.Size = New System.Drawing.Size(19, 22)
        Me.lblDeviceCount.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'KullaniciSayisi
        '
        Me.KullaniciSayisi.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.KullaniciSayisi.Name = "KullaniciSayisi"
        Me.KullaniciSayisi.Size = New System.Drawing.Size(125, 22)
        Me.KullaniciSayisi.Text = "Kullanıcı Sayısı"
        '
        'lblUserCount
        '
        Me.lblUserCount.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblUserCount.Name = "lblUserCount"
        Me.lblUserCount.Size = New System.Drawing.Size(19, 22)
        Me.lblUserCount.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripStatusLabel5.Text = "|"
        '
        'lblIpWarning
        '
        Me.lblIpWarning.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lblIpWarning.ForeColor = System.Drawing.Color.Red
        Me.lblIpWarning.Name = "lblIpWarning"
        Me.lblIpWarning.Size = New System.Drawing.Size(0, 22)
        '
        'Csil
        '
        Me.Csil.Animated = True
        Me.Csil.AutoRoundedCorners = True
        Me.Csil.BorderRadius = 17
        Me.Csil.CheckedState.Parent = Me.Csil
        Me.Csil.CustomImages.Parent = Me.Csil
        Me.Csil.FillColor = System.Drawing.Color.Red
        Me.Csil.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Csil.ForeColor = System.Drawing.Color.White
        Me.Csil.HoverState.Parent = Me.Csil
        Me.Csil.Location = New System.Drawing.Point(793, 34)
        Me.Csil.Name = "Csil"
        Me.Csil.ShadowDecoration.Parent = Me.Csil
        Me.Csil.Size = New System.Drawing.Size(108, 36)
        Me.Csil.TabIndex = 22
        Me.Csil.Text = "SİL"
        '
        'tabp
        '
        Me.tabp.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tabp.Appearance.Options.UseFont = True
        Me.tabp.AppearanceButton.Hovered.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tabp.AppearanceButton.Hovered.Options.UseFont = True
        Me.tabp.AppearanceButton.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tabp.AppearanceButton.Normal.Options.UseFont = True
        Me.tabp.AppearanceButton.Pressed.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tabp.AppearanceButton.Pressed.ForeColor = System.Drawing.Color.IndianRed
        Me.tabp.AppearanceButton.Pressed.Options.UseFont = True
        Me.tabp.AppearanceButton.Pressed.Options.UseForeColor = True
        Me.tabp.Controls.Add(Me.TabP1)
        Me.tabp.Controls.Add(Me.TabP2)
        Me.tabp.Controls.Add(Me.TabP3)
        Me.tabp.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tabp.Location = New System.Drawing.Point(3, 60)
        Me.tabp.Name = "tabp"
        Me.tabp.PageProperties.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.tabp.PageProperties.AppearanceCaption.Options.UseFont = True
        Me.tabp.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabP1, Me.TabP2, Me.TabP3})
        Me.tabp.RegularSize = New System.Drawing.Size(918, 635)
        Me.tabp.SelectedPage = Me.TabP1
        Me.tabp.Size = New System.Drawing.Size(918, 635)
        Me.tabp.TabIndex = 25
        Me.tabp.Text = "TabPane1"
        '
        'TabP1
        '
        Me.TabP1.Caption = "CİHAZLAR"
        Me.TabP1.Controls.Add(Me.Cgün)
        Me.TabP1.Controls.Add(Me.Chipara)
        Me.TabP1.Controls.Add(Me.Caktifet)
        Me.TabP1.Controls.Add(Me.cihazara)
        Me.TabP1.Controls.Add(Me.Cpasifet)
        Me.TabP1.Controls.Add(Me.Cchek)
        Me.TabP1.Controls.Add(Me.lstDevices)
        Me.TabP1.Controls.Add(Me.Csil)
        Me.TabP1.Controls.Add(Me.Ccombo)
        Me.TabP1.Controls.Add(Me.Csorgula)
        Me.TabP1.ImageOptions.SvgImage = CType(resources.GetObject("TabP1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabP1.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabP1.Name = "TabP1"
        Me.TabP1.Properties.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TabP1.Properties.AppearanceCaption.Options.UseFont = True
        Me.TabP1.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabP1.Size = New System.Drawing.Size(918, 592)
        '
        'Cgün
        '
        Me.Cgün.AutoSize = True
        Me.Cgün.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Cgün.ForeColor = System.Drawing.Color.IndianRed
        Me.Cgün.Location = New System.Drawing.Point(193, 19)
        Me.Cgün.Name = "Cgün"
        Me.Cgün.Size = New System.Drawing.Size(47, 25)
        Me.Cgün.TabIndex = 44
        Me.Cgün.Text = "Gün"
        '
        'Chipara
        '
        Me.Chipara.Animated = True
        Me.Chipara.BorderColor = System.Drawing.Color.IndianRed
        Me.Chipara.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Chipara.DefaultText = ""
        Me.Chipara.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Chipara.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Chipara.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Chipara.DisabledState.Parent = Me.Chipara
        Me.Chipara.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Chipara.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chipara.FocusedState.Parent = Me.Chipara
        Me.Chipara.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Chipara.ForeColor = System.Drawing.Color.Black
        Me.Chipara.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chipara.HoverState.Parent = Me.Chipara
        Me.Chipara.Location = New System.Drawing.Point(7, 52)
        Me.Chipara.Margin = New System.Windows.Forms.Padding(5)
        Me.Chipara.Name = "Chipara"
        Me.Chipara.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Chipara.PlaceholderText = "IP Ara"
        Me.Chipara.SelectedText = ""
        Me.Chipara.ShadowDecoration.Parent = Me.Chipara
        Me.Chipara.Size = New System.Drawing.Size(179, 36)
        Me.Chipara.TabIndex = 43
        '
        'Caktifet
        '
        Me.Caktifet.Animated = True
        Me.Caktifet.AutoRoundedCorners = True
        Me.Caktifet.BorderRadius = 17
        Me.Caktifet.CheckedState.Parent = Me.Caktifet
        Me.Caktifet.CustomImages.Parent = Me.Caktifet
        Me.Caktifet.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Caktifet.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Caktifet.ForeColor = System.Drawing.Color.White
        Me.Caktifet.HoverState.Parent = Me.Caktifet
        Me.Caktifet.Location = New System.Drawing.Point(573, 34)
        Me.Caktifet.Name = "Caktifet"
        Me.Caktifet.ShadowDecoration.Parent = Me.Caktifet
        Me.Caktifet.Size = New System.Drawing.Size(108, 36)
        Me.Caktifet.TabIndex = 39
        Me.Caktifet.Text = "Aktif Yap"
        '
        'cihazara
        '
        Me.cihazara.Animated = True
        Me.cihazara.BorderColor = System.Drawing.Color.IndianRed
        Me.cihazara.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cihazara.DefaultText = ""
        Me.cihazara.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.cihazara.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.cihazara.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.cihazara.DisabledState.Parent = Me.cihazara
        Me.cihazara.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.cihazara.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cihazara.FocusedState.Parent = Me.cihazara
        Me.cihazara.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.cihazara.ForeColor = System.Drawing.Color.Black
        Me.cihazara.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cihazara.HoverState.Parent = Me.cihazara
        Me.cihazara.Location = New System.Drawing.Point(7, 13)
        Me.cihazara.Margin = New System.Windows.Forms.Padding(5)
        Me.cihazara.Name = "cihazara"
        Me.cihazara.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.cihazara.PlaceholderText = "Cihaz İsimi Ara"
        Me.cihazara.SelectedText = ""
        Me.cihazara.ShadowDecoration.Parent = Me.cihazara
        Me.cihazara.Size = New System.Drawing.Size(179, 36)
        Me.cihazara.TabIndex = 38
        '
        'Cpasifet
        '
        Me.Cpasifet.Animated = True
        Me.Cpasifet.AutoRoundedCorners = True
        Me.Cpasifet.BorderRadius = 17
        Me.Cpasifet.CheckedState.Parent = Me.Cpasifet
        Me.Cpasifet.CustomImages.Parent = Me.Cpasifet
        Me.Cpasifet.FillColor = System.Drawing.Color.DimGray
        Me.Cpasifet.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Cpasifet.ForeColor = System.Drawing.Color.White
        Me.Cpasifet.HoverState.Parent = Me.Cpasifet
        Me.Cpasifet.Location = New System.Drawing.Point(684, 34)
        Me.Cpasifet.Name = "Cpasifet"
        Me.Cpasifet.ShadowDecoration.Parent = Me.Cpasifet
        Me.Cpasifet.Size = New System.Drawing.Size(108, 36)
        Me.Cpasifet.TabIndex = 37
        Me.Cpasifet.Text = "Pasif Yap"
        '
        'Cchek
        '
        Me.Cchek.AutoSize = True
        Me.Cchek.CheckedState.BorderColor = System.Drawing.Color.Green
        Me.Cchek.CheckedState.BorderRadius = 0
        Me.Cchek.CheckedState.BorderThickness = 0
        Me.Cchek.CheckedState.FillColor = System.Drawing.Color.Green
        Me.Cchek.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Cchek.ForeColor = System.Drawing.Color.IndianRed
        Me.Cchek.Location = New System.Drawing.Point(192, 59)
        Me.Cchek.Name = "Cchek"
        Me.Cchek.Size = New System.Drawing.Size(213, 29)
        Me.Cchek.TabIndex = 36
        Me.Cchek.Text = "Pasif Cihazları Listele"
        Me.Cchek.UncheckedState.BorderColor = System.Drawing.Color.Green
        Me.Cchek.UncheckedState.BorderRadius = 0
        Me.Cchek.UncheckedState.BorderThickness = 0
        Me.Cchek.UncheckedState.FillColor = System.Drawing.Color.IndianRed
        '
        'TabP2
        '
        Me.TabP2.Caption = "KULLANICILAR"
        Me.TabP2.Controls.Add(Me.Kcombo)
        Me.TabP2.Controls.Add(Me.Ksil)
        Me.TabP2.Controls.Add(Me.Ksorgula)
        Me.TabP2.Controls.Add(Me.lstuser)
        Me.TabP2.ImageOptions.SvgImage = CType(resources.GetObject("TabP2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabP2.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabP2.Name = "TabP2"
        Me.TabP2.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabP2.Size = New System.Drawing.Size(918, 592)
        '
        'Kcombo
        '
        Me.Kcombo.Animated = True
        Me.Kcombo.AutoRoundedCorners = True
        Me.Kcombo.BackColor = System.Drawing.Color.Transparent
        Me.Kcombo.BorderColor = System.Drawing.Color.IndianRed
        Me.Kcombo.BorderRadius = 17
        Me.Kcombo.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Kcombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Kcombo.FocusedColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Kcombo.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Kcombo.FocusedState.Parent = Me.Kcombo
        Me.Kcombo.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Kcombo.ForeColor = System.Drawing.Color.IndianRed
        Me.Kcombo.HoverState.Parent = Me.Kcombo
        Me.Kcombo.ItemHeight = 30
        Me.Kcombo.ItemsAppearance.Parent = Me.Kcombo
        Me.Kcombo.Location = New System.Drawing.Point(8, 10)
        Me.Kcombo.Name = "Kcombo"
        Me.Kcombo.ShadowDecoration.Parent = Me.Kcombo
        Me.Kcombo.Size = New System.Drawing.Size(73, 36)
        Me.Kcombo.TabIndex = 27
        '
        'Ksil
        '
        Me.Ksil.Animated = True
        Me.Ksil.AutoRoundedCorners = True
        Me.Ksil.BorderRadius = 17
        Me.Ksil.CheckedState.Parent = Me.Ksil
        Me.Ksil.CustomImages.Parent = Me.Ksil
        Me.Ksil.FillColor = System.Drawing.Color.Red
        Me.Ksil.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Ksil.ForeColor = System.Drawing.Color.White
        Me.Ksil.HoverState.Parent = Me.Ksil
        Me.Ksil.Location = New System.Drawing.Point(201, 10)
        Me.Ksil.Name = "Ksil"
        Me.Ksil.ShadowDecoration.Parent = Me.Ksil
        Me.Ksil.Size = New System.Drawing.Size(108, 36)
        Me.Ksil.TabIndex = 26
        Me.Ksil.Text = "SİL"
        '
        'Ksorgula
        '
        Me.Ksorgula.Animated = True
        Me.Ksorgula.AutoRoundedCorners = True
        Me.Ksorgula.BorderRadius = 17
        Me.Ksorgula.CheckedState.Parent = Me.Ksorgula
        Me.Ksorgula.CustomImages.Parent = Me.Ksorgula
        Me.Ksorgula.FillColor = System.Drawing.Color.IndianRed
        Me.Ksorgula.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Ksorgula.ForeColor = System.Drawing.Color.White
        Me.Ksorgula.HoverState.Parent = Me.Ksorgula
        Me.Ksorgula.Location = New System.Drawing.Point(87, 10)
        Me.Ksorgula.Name = "Ksorgula"
        Me.Ksorgula.ShadowDecoration.Parent = Me.Ksorgula
        Me.Ksorgula.Size = New System.Drawing.Size(108, 36)
        Me.Ksorgula.TabIndex = 25
        Me.Ksorgula.Text = "Sorgula"
        '
        'lstuser
        '
        Me.lstuser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstuser.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstuser.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lstuser.HideSelection = False
        Me.lstuser.Location = New System.Drawing.Point(3, 52)
        Me.lstuser.Name = "lstuser"
        Me.lstuser.Size = New System.Drawing.Size(907, 537)
        Me.lstuser.TabIndex = 4
        Me.lstuser.UseCompatibleStateImageBehavior = False
        Me.lstuser.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Kullanıcı Adı"
        Me.ColumnHeader3.Width = 198
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Görünen isim"
        Me.ColumnHeader4.Width = 233
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Oturum Açma Zamanı"
        Me.ColumnHeader5.Width = 217
        '
        'TabP3
        '
        Me.TabP3.Caption = "TÜM CİHAZLAR"
        Me.TabP3.Controls.Add(Me.Tmipara)
        Me.TabP3.Controls.Add(Me.TmcAktifet)
        Me.TabP3.Controls.Add(Me.lstch)
        Me.TabP3.Controls.Add(Me.TmcCheck)
        Me.TabP3.Controls.Add(Me.tmcAra)
        Me.TabP3.Controls.Add(Me.TmcPasifet)
        Me.TabP3.Controls.Add(Me.TmcSil)
        Me.TabP3.Controls.Add(Me.TmcSorgula)
        Me.TabP3.ImageOptions.SvgImage = CType(resources.GetObject("TabP3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabP3.ItemShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabP3.Name = "TabP3"
        Me.TabP3.Properties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabP3.Size = New System.Drawing.Size(918, 592)
        '
        'Tmipara
        '
        Me.Tmipara.Animated = True
        Me.Tmipara.BorderColor = System.Drawing.Color.IndianRed
        Me.Tmipara.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Tmipara.DefaultText = ""
        Me.Tmipara.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Tmipara.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.Tmipara.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Tmipara.DisabledState.Parent = Me.Tmipara
        Me.Tmipara.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Tmipara.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tmipara.FocusedState.Parent = Me.Tmipara
        Me.Tmipara.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Tmipara.ForeColor = System.Drawing.Color.Black
        Me.Tmipara.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tmipara.HoverState.Parent = Me.Tmipara
        Me.Tmipara.Location = New System.Drawing.Point(206, 13)
        Me.Tmipara.Margin = New System.Windows.Forms.Padding(5)
        Me.Tmipara.Name = "Tmipara"
        Me.Tmipara.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Tmipara.PlaceholderText = "IP Ara"
        Me.Tmipara.SelectedText = ""
        Me.Tmipara.ShadowDecoration.Parent = Me.Tmipara
        Me.Tmipara.Size = New System.Drawing.Size(192, 30)
        Me.Tmipara.TabIndex = 42
        '
        'TmcAktifet
        '
        Me.TmcAktifet.Animated = True
        Me.TmcAktifet.AutoRoundedCorners = True
        Me.TmcAktifet.BorderRadius = 17
        Me.TmcAktifet.CheckedState.Parent = Me.TmcAktifet
        Me.TmcAktifet.CustomImages.Parent = Me.TmcAktifet
        Me.TmcAktifet.FillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TmcAktifet.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TmcAktifet.ForeColor = System.Drawing.Color.White
        Me.TmcAktifet.HoverState.Parent = Me.TmcAktifet
        Me.TmcAktifet.Location = New System.Drawing.Point(575, 13)
        Me.TmcAktifet.Name = "TmcAktifet"
        Me.TmcAktifet.ShadowDecoration.Parent = Me.TmcAktifet
        Me.TmcAktifet.Size = New System.Drawing.Size(108, 36)
        Me.TmcAktifet.TabIndex = 41
        Me.TmcAktifet.Text = "Aktif Yap"
        '
        'lstch
        '
        Me.lstch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.co1, Me.co2, Me.co3, Me.co4})
        Me.lstch.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lstch.HideSelection = False
        Me.lstch.Location = New System.Drawing.Point(4, 77)
        Me.lstch.Name = "lstch"
        Me.lstch.Size = New System.Drawing.Size(911, 512)
        Me.lstch.TabIndex = 32
        Me.lstch.UseCompatibleStateImageBehavior = False
        Me.lstch.View = System.Windows.Forms.View.Details
        '
        'co1
        '
        Me.co1.Text = "Cihaz İsimleri"
        Me.co1.Width = 254
        '
        'co2
        '
        Me.co2.Text = "ip Adres veya Etki Alanı"
        Me.co2.Width = 272
        '
        'co3
        '
        Me.co3.Text = "Durum"
        Me.co3.Width = 80
        '
        'co4
        '
        Me.co4.Text = "Son Login  Zamanı"
        Me.co4.Width = 266
        '
        'TmcCheck
        '
        Me.TmcCheck.AutoSize = True
        Me.TmcCheck.CheckedState.BorderColor = System.Drawing.Color.Green
        Me.TmcCheck.CheckedState.BorderRadius = 0
        Me.TmcCheck.CheckedState.BorderThickness = 0
        Me.TmcCheck.CheckedState.FillColor = System.Drawing.Color.Green
        Me.TmcCheck.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TmcCheck.ForeColor = System.Drawing.Color.IndianRed
        Me.TmcCheck.Location = New System.Drawing.Point(8, 46)
        Me.TmcCheck.Name = "TmcCheck"
        Me.TmcCheck.Size = New System.Drawing.Size(213, 29)
        Me.TmcCheck.TabIndex = 40
        Me.TmcCheck.Text = "Pasif Cihazları Listele"
        Me.TmcCheck.UncheckedState.BorderColor = System.Drawing.Color.Green
        Me.TmcCheck.UncheckedState.BorderRadius = 0
        Me.TmcCheck.UncheckedState.BorderThickness = 0
        Me.TmcCheck.UncheckedState.FillColor = System.Drawing.Color.IndianRed
        '
        'tmcAra
        '
        Me.tmcAra.Animated = True
        Me.tmcAra.BorderColor = System.Drawing.Color.IndianRed
        Me.tmcAra.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.tmcAra.DefaultText = ""
        Me.tmcAra.DisabledState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.tmcAra.DisabledState.FillColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.tmcAra.DisabledState.ForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.tmcAra.DisabledState.Parent = Me.tmcAra
        Me.tmcAra.DisabledState.PlaceholderForeColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.tmcAra.FocusedState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmcAra.FocusedState.Parent = Me.tmcAra
        Me.tmcAra.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.tmcAra.ForeColor = System.Drawing.Color.Black
        Me.tmcAra.HoverState.BorderColor = System.Drawing.Color.FromArgb(CType(CType(94, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmcAra.HoverState.Parent = Me.tmcAra
        Me.tmcAra.Location = New System.Drawing.Point(8, 13)
        Me.tmcAra.Margin = New System.Windows.Forms.Padding(5)
        Me.tmcAra.Name = "tmcAra"
        Me.tmcAra.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.tmcAra.PlaceholderText = "Cihaz İsimi Ara"
        Me.tmcAra.SelectedText = ""
        Me.tmcAra.ShadowDecoration.Parent = Me.tmcAra
        Me.tmcAra.Size = New System.Drawing.Size(193, 30)
        Me.tmcAra.TabIndex = 39
        '
        'TmcPasifet
        '
        Me.TmcPasifet.Animated = True
        Me.TmcPasifet.AutoRoundedCorners = True
        Me.TmcPasifet.BorderRadius = 17
        Me.TmcPasifet.CheckedState.Parent = Me.TmcPasifet
        Me.TmcPasifet.CustomImages.Parent = Me.TmcPasifet
        Me.TmcPasifet.FillColor = System.Drawing.Color.DimGray
        Me.TmcPasifet.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TmcPasifet.ForeColor = System.Drawing.Color.White
        Me.TmcPasifet.HoverState.Parent = Me.TmcPasifet
        Me.TmcPasifet.Location = New System.Drawing.Point(687, 13)
        Me.TmcPasifet.Name = "TmcPasifet"
        Me.TmcPasifet.ShadowDecoration.Parent = Me.TmcPasifet
        Me.TmcPasifet.Size = New System.Drawing.Size(108, 36)
        Me.TmcPasifet.TabIndex = 34
        Me.TmcPasifet.Text = "Pasif Yap"
        '
        'TmcSil
        '
        Me.TmcSil.Animated = True
        Me.TmcSil.AutoRoundedCorners = True
        Me.TmcSil.BorderRadius = 17
        Me.TmcSil.CheckedState.Parent = Me.TmcSil
        Me.TmcSil.CustomImages.Parent = Me.TmcSil
        Me.TmcSil.FillColor = System.Drawing.Color.Red
        Me.TmcSil.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TmcSil.ForeColor = System.Drawing.Color.White
        Me.TmcSil.HoverState.Parent = Me.TmcSil
        Me.TmcSil.Location = New System.Drawing.Point(799, 13)
        Me.TmcSil.Name = "TmcSil"
        Me.TmcSil.ShadowDecoration.Parent = Me.TmcSil
        Me.TmcSil.Size = New System.Drawing.Size(108, 36)
        Me.TmcSil.TabIndex = 28
        Me.TmcSil.Text = "SİL"
        '
        'TmcSorgula
        '
        Me.TmcSorgula.Animated = True
        Me.TmcSorgula.AutoRoundedCorners = True
        Me.TmcSorgula.BorderRadius = 17
        Me.TmcSorgula.CheckedState.Parent = Me.TmcSorgula
        Me.TmcSorgula.CustomImages.Parent = Me.TmcSorgula
        Me.TmcSorgula.FillColor = System.Drawing.Color.IndianRed
        Me.TmcSorgula.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TmcSorgula.ForeColor = System.Drawing.Color.White
        Me.TmcSorgula.HoverState.Parent = Me.TmcSorgula
        Me.TmcSorgula.Location = New System.Drawing.Point(461, 13)
        Me.TmcSorgula.Name = "TmcSorgula"
        Me.TmcSorgula.ShadowDecoration.Parent = Me.TmcSorgula
        Me.TmcSorgula.Size = New System.Drawing.Size(108, 36)
        Me.TmcSorgula.TabIndex = 27
        Me.TmcSorgula.Text = "Sorgula"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(925, 726)
        Me.Controls.Add(Me.txtdomain)
        Me.Controls.Add(Me.tabp)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUsername)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktif Dizin Cihaz Yönetim"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.tabp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabp.ResumeLayout(False)
        Me.TabP1.ResumeLayout(False)
        Me.TabP1.PerformLayout()
        Me.TabP2.ResumeLayout(False)
        Me.TabP3.ResumeLayout(False)
        Me.TabP3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstDevices As ListView
    Friend WithEvents C1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents txtUsername As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents txtPassword As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Csorgula As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Ccombo As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents txtdomain As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents cihazSayisi As ToolStripStatusLabel
    Friend WithEvents lblDeviceCount As ToolStripStatusLabel
    Friend WithEvents Csil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents KullaniciSayisi As ToolStripStatusLabel
    Friend WithEvents lblUserCount As ToolStripStatusLabel
    Friend WithEvents tabp As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabP1 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabP2 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents Ksil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Ksorgula As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lstuser As ListView
    Friend WithEvents ColumnHeader3 As ColumnHeader
    Friend WithEvents ColumnHeader4 As ColumnHeader
    Friend WithEvents ColumnHeader5 As ColumnHeader
    Friend WithEvents Kcombo As Guna.UI2.WinForms.Guna2ComboBox
    Friend WithEvents C2 As ColumnHeader
    Friend WithEvents TabP3 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TmcSil As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents TmcSorgula As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents lstch As ListView
    Friend WithEvents co1 As ColumnHeader
    Friend WithEvents co2 As ColumnHeader
    Friend WithEvents co3 As ColumnHeader
    Friend WithEvents TmcPasifet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents c4 As ColumnHeader
    Friend WithEvents Cchek As Guna.UI2.WinForms.Guna2CheckBox
    Friend WithEvents cihazara As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Cpasifet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents TmcCheck As Guna.UI2.WinForms.Guna2CheckBox
    Friend WithEvents tmcAra As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents c5 As ColumnHeader
    Friend WithEvents co4 As ColumnHeader
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblIpWarning As ToolStripStatusLabel
    Friend WithEvents TmcAktifet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents Caktifet As Guna.UI2.WinForms.Guna2Button
    Friend WithEvents tdb1 As ToolStripDropDownButton
    Friend WithEvents DİLLERTo As ToolStripMenuItem
    Friend WithEvents TÜRKÇETo As ToolStripMenuItem
    Friend WithEvents İNGİLİZCETo As ToolStripMenuItem
    Friend WithEvents YardımTo As ToolStripMenuItem
    Friend WithEvents HakkımdaTo As ToolStripMenuItem
    Friend WithEvents Tmipara As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Chipara As Guna.UI2.WinForms.Guna2TextBox
    Friend WithEvents Cgün As Label
End Class
