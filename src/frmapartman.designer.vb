<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmapartman
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmapartman))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.menucari = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜyeTakipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜyeTakipListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÖdemeyenlerRaporToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÇıkışToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menufatura = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜyeHesapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ÜyeHesapListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GelirGiderListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSabitler = New System.Windows.Forms.ToolStripMenuItem()
        Me.KullanıcıToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CariKayıtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.İşlemTürüToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menucari, Me.menufatura, Me.menuSabitler})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menucari
        '
        Me.menucari.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜyeTakipToolStripMenuItem, Me.ÜyeTakipListeToolStripMenuItem, Me.ÖdemeyenlerRaporToolStripMenuItem, Me.ÇıkışToolStripMenuItem})
        Me.menucari.Name = "menucari"
        Me.menucari.Size = New System.Drawing.Size(47, 20)
        Me.menucari.Text = "Aidat"
        '
        'ÜyeTakipToolStripMenuItem
        '
        Me.ÜyeTakipToolStripMenuItem.Image = CType(resources.GetObject("ÜyeTakipToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÜyeTakipToolStripMenuItem.Name = "ÜyeTakipToolStripMenuItem"
        Me.ÜyeTakipToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ÜyeTakipToolStripMenuItem.Text = "Aidat Kayıt"
        '
        'ÜyeTakipListeToolStripMenuItem
        '
        Me.ÜyeTakipListeToolStripMenuItem.Image = CType(resources.GetObject("ÜyeTakipListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÜyeTakipListeToolStripMenuItem.Name = "ÜyeTakipListeToolStripMenuItem"
        Me.ÜyeTakipListeToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ÜyeTakipListeToolStripMenuItem.Text = "Aidat Liste"
        '
        'ÖdemeyenlerRaporToolStripMenuItem
        '
        Me.ÖdemeyenlerRaporToolStripMenuItem.Image = CType(resources.GetObject("ÖdemeyenlerRaporToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÖdemeyenlerRaporToolStripMenuItem.Name = "ÖdemeyenlerRaporToolStripMenuItem"
        Me.ÖdemeyenlerRaporToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ÖdemeyenlerRaporToolStripMenuItem.Text = "Ödemeyenler Rapor"
        '
        'ÇıkışToolStripMenuItem
        '
        Me.ÇıkışToolStripMenuItem.Image = CType(resources.GetObject("ÇıkışToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÇıkışToolStripMenuItem.Name = "ÇıkışToolStripMenuItem"
        Me.ÇıkışToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ÇıkışToolStripMenuItem.Text = "Çıkış"
        '
        'menufatura
        '
        Me.menufatura.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ÜyeHesapToolStripMenuItem, Me.ÜyeHesapListeToolStripMenuItem, Me.GelirGiderListeToolStripMenuItem})
        Me.menufatura.Name = "menufatura"
        Me.menufatura.Size = New System.Drawing.Size(121, 20)
        Me.menufatura.Text = "Gelir Gider İşlemleri"
        '
        'ÜyeHesapToolStripMenuItem
        '
        Me.ÜyeHesapToolStripMenuItem.Image = CType(resources.GetObject("ÜyeHesapToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÜyeHesapToolStripMenuItem.Name = "ÜyeHesapToolStripMenuItem"
        Me.ÜyeHesapToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ÜyeHesapToolStripMenuItem.Text = "Gelir Kayıt"
        '
        'ÜyeHesapListeToolStripMenuItem
        '
        Me.ÜyeHesapListeToolStripMenuItem.Image = CType(resources.GetObject("ÜyeHesapListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÜyeHesapListeToolStripMenuItem.Name = "ÜyeHesapListeToolStripMenuItem"
        Me.ÜyeHesapListeToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ÜyeHesapListeToolStripMenuItem.Text = "Gider Kayıt"
        '
        'GelirGiderListeToolStripMenuItem
        '
        Me.GelirGiderListeToolStripMenuItem.Image = CType(resources.GetObject("GelirGiderListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GelirGiderListeToolStripMenuItem.Name = "GelirGiderListeToolStripMenuItem"
        Me.GelirGiderListeToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.GelirGiderListeToolStripMenuItem.Text = "Gelir Gider Liste"
        '
        'menuSabitler
        '
        Me.menuSabitler.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KullanıcıToolStripMenuItem, Me.ToolStripMenuItem2, Me.CariKayıtToolStripMenuItem, Me.İşlemTürüToolStripMenuItem})
        Me.menuSabitler.Name = "menuSabitler"
        Me.menuSabitler.Size = New System.Drawing.Size(64, 20)
        Me.menuSabitler.Text = "Tanımlar"
        '
        'KullanıcıToolStripMenuItem
        '
        Me.KullanıcıToolStripMenuItem.Image = CType(resources.GetObject("KullanıcıToolStripMenuItem.Image"), System.Drawing.Image)
        Me.KullanıcıToolStripMenuItem.Name = "KullanıcıToolStripMenuItem"
        Me.KullanıcıToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.KullanıcıToolStripMenuItem.Text = "Kullanıcı"
        Me.KullanıcıToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.ToolStripMenuItem2.Text = "Daire Kayıt"
        '
        'CariKayıtToolStripMenuItem
        '
        Me.CariKayıtToolStripMenuItem.Image = CType(resources.GetObject("CariKayıtToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CariKayıtToolStripMenuItem.Name = "CariKayıtToolStripMenuItem"
        Me.CariKayıtToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.CariKayıtToolStripMenuItem.Text = "Cari Kayıt"
        '
        'İşlemTürüToolStripMenuItem
        '
        Me.İşlemTürüToolStripMenuItem.Image = CType(resources.GetObject("İşlemTürüToolStripMenuItem.Image"), System.Drawing.Image)
        Me.İşlemTürüToolStripMenuItem.Name = "İşlemTürüToolStripMenuItem"
        Me.İşlemTürüToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.İşlemTürüToolStripMenuItem.Text = "İşlem Türü"
        '
        'frmapartman
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(800, 431)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmapartman"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Apartman Aidat Programı"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents menucari As ToolStripMenuItem
    Friend WithEvents ÜyeTakipToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÜyeTakipListeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents menufatura As ToolStripMenuItem
    Friend WithEvents ÜyeHesapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÜyeHesapListeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents menuSabitler As ToolStripMenuItem
    Friend WithEvents KullanıcıToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÇıkışToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents CariKayıtToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GelirGiderListeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents İşlemTürüToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ÖdemeyenlerRaporToolStripMenuItem As ToolStripMenuItem
End Class
