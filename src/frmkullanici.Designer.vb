<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmkullanici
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmkullanici))
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.dgv_tbl_carikart = New System.Windows.Forms.DataGridView()
        Me.kullanici_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.sifre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PermissionIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PermissionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.adres = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txt_nva_kullanicikod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_int_kullanici_id = New System.Windows.Forms.Label()
        Me.pnl_tbl_kullanici = New System.Windows.Forms.Panel()
        Me.PermissionComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nva_kullanicisifre = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_nva_soyad = New System.Windows.Forms.TextBox()
        Me.txt_nva_adres = New System.Windows.Forms.TextBox()
        Me.txt_nva_email = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_nva_telefon = New System.Windows.Forms.TextBox()
        Me.txt_nva_ad = New System.Windows.Forms.TextBox()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_tbl_carikart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_tbl_kullanici.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(12, 407)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 47
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnguncelle)
        Me.grbislem.Controls.Add(Me.btnara)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.NewButton)
        Me.grbislem.Controls.Add(Me.SaveButton)
        Me.grbislem.Controls.Add(Me.Label24)
        Me.grbislem.Controls.Add(Me.txtara)
        Me.grbislem.Location = New System.Drawing.Point(12, 207)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(745, 47)
        Me.grbislem.TabIndex = 44
        Me.grbislem.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(414, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 129
        Me.Label24.Text = "Arama Degeri:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtara.Location = New System.Drawing.Point(417, 16)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(234, 20)
        Me.txtara.TabIndex = 128
        '
        'dgv_tbl_carikart
        '
        Me.dgv_tbl_carikart.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_carikart.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_carikart.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.kullanici_id, Me.CodeColumn, Me.NameColumn, Me.soyad, Me.sifre, Me.PermissionIdColumn, Me.PermissionColumn, Me.telefon, Me.email, Me.adres})
        Me.dgv_tbl_carikart.GridColor = System.Drawing.SystemColors.Info
        Me.dgv_tbl_carikart.Location = New System.Drawing.Point(11, 260)
        Me.dgv_tbl_carikart.Name = "dgv_tbl_carikart"
        Me.dgv_tbl_carikart.Size = New System.Drawing.Size(746, 144)
        Me.dgv_tbl_carikart.TabIndex = 45
        '
        'kullanici_id
        '
        Me.kullanici_id.DataPropertyName = "kullanici_id"
        Me.kullanici_id.HeaderText = "kullanici_id"
        Me.kullanici_id.Name = "kullanici_id"
        Me.kullanici_id.Visible = False
        '
        'CodeColumn
        '
        Me.CodeColumn.DataPropertyName = "kullanicikod"
        Me.CodeColumn.HeaderText = "Kod"
        Me.CodeColumn.Name = "kod"
        '
        'NameColumn
        '
        Me.NameColumn.DataPropertyName = "ad"
        Me.NameColumn.HeaderText = "Ad"
        Me.NameColumn.Name = "ad"
        '
        'soyad
        '
        Me.soyad.DataPropertyName = "soyad"
        Me.soyad.HeaderText = "Soyad"
        Me.soyad.Name = "soyad"
        '
        'sifre
        '
        Me.sifre.DataPropertyName = "kullanicisifre"
        Me.sifre.HeaderText = "Şifre"
        Me.sifre.Name = "sifre"
        Me.sifre.Visible = False
        '
        'PermissionIdColumn
        '
        Me.PermissionIdColumn.DataPropertyName = "kullaniciyetki_id"
        Me.PermissionIdColumn.HeaderText = "kullaniciyetki_id"
        Me.PermissionIdColumn.Name = "kullaniciyetki_id"
        Me.PermissionIdColumn.Visible = False
        '
        'PermissionColumn
        '
        Me.PermissionColumn.DataPropertyName = "kullaniciyetki"
        Me.PermissionColumn.HeaderText = "Yetki"
        Me.PermissionColumn.Name = "kullaniciyetki"
        '
        'telefon
        '
        Me.telefon.DataPropertyName = "telefon"
        Me.telefon.HeaderText = "Telefon"
        Me.telefon.Name = "telefon"
        '
        'email
        '
        Me.email.DataPropertyName = "email"
        Me.email.HeaderText = "Email"
        Me.email.Name = "email"
        '
        'adres
        '
        Me.adres.DataPropertyName = "adres"
        Me.adres.HeaderText = "Adres"
        Me.adres.Name = "adres"
        '
        'txt_nva_kullanicikod
        '
        Me.txt_nva_kullanicikod.AcceptsReturn = True
        Me.txt_nva_kullanicikod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kullanicikod.Location = New System.Drawing.Point(95, 5)
        Me.txt_nva_kullanicikod.Multiline = True
        Me.txt_nva_kullanicikod.Name = "txt_nva_kullanicikod"
        Me.txt_nva_kullanicikod.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kullanicikod.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(15, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kullanıcı Kodu:"
        '
        'txt_int_kullanici_id
        '
        Me.txt_int_kullanici_id.AutoSize = True
        Me.txt_int_kullanici_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt_int_kullanici_id.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_int_kullanici_id.Location = New System.Drawing.Point(13, 424)
        Me.txt_int_kullanici_id.Name = "txt_int_kullanici_id"
        Me.txt_int_kullanici_id.Size = New System.Drawing.Size(53, 13)
        Me.txt_int_kullanici_id.TabIndex = 46
        Me.txt_int_kullanici_id.Text = "kullaniciid"
        Me.txt_int_kullanici_id.Visible = False
        '
        'pnl_tbl_kullanici
        '
        Me.pnl_tbl_kullanici.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_tbl_kullanici.Controls.Add(Me.PermissionComboBox)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label4)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label2)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_kullanicisifre)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label8)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_soyad)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_adres)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_email)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label7)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label6)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label3)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label5)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_telefon)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_ad)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_kullanicikod)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label1)
        Me.pnl_tbl_kullanici.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.pnl_tbl_kullanici.Location = New System.Drawing.Point(12, 12)
        Me.pnl_tbl_kullanici.Name = "pnl_tbl_kullanici"
        Me.pnl_tbl_kullanici.Size = New System.Drawing.Size(745, 189)
        Me.pnl_tbl_kullanici.TabIndex = 43
        '
        'PermissionComboBox
        '
        Me.PermissionComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PermissionComboBox.ForeColor = System.Drawing.Color.Black
        Me.PermissionComboBox.FormattingEnabled = True
        Me.PermissionComboBox.Location = New System.Drawing.Point(95, 109)
        Me.PermissionComboBox.Name = "ddl_int_kullaniciyetki_id"
        Me.PermissionComboBox.Size = New System.Drawing.Size(100, 21)
        Me.PermissionComboBox.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(58, 113)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Yetki:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(56, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Şifre:"
        '
        'txt_nva_kullanicisifre
        '
        Me.txt_nva_kullanicisifre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kullanicisifre.Location = New System.Drawing.Point(95, 83)
        Me.txt_nva_kullanicisifre.Name = "txt_nva_kullanicisifre"
        Me.txt_nva_kullanicisifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_nva_kullanicisifre.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kullanicisifre.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(8, 61)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Kullanıcı Soyadı:"
        '
        'txt_nva_soyad
        '
        Me.txt_nva_soyad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_soyad.Location = New System.Drawing.Point(95, 57)
        Me.txt_nva_soyad.Name = "txt_nva_soyad"
        Me.txt_nva_soyad.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_soyad.TabIndex = 5
        '
        'txt_nva_adres
        '
        Me.txt_nva_adres.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adres.Location = New System.Drawing.Point(280, 61)
        Me.txt_nva_adres.Multiline = True
        Me.txt_nva_adres.Name = "txt_nva_adres"
        Me.txt_nva_adres.Size = New System.Drawing.Size(149, 40)
        Me.txt_nva_adres.TabIndex = 10
        '
        'txt_nva_email
        '
        Me.txt_nva_email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_email.Location = New System.Drawing.Point(280, 33)
        Me.txt_nva_email.Name = "txt_nva_email"
        Me.txt_nva_email.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_email.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(238, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Adres:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(242, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Email:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(229, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Telefon:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(25, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Kullanıcı Adı:"
        '
        'txt_nva_telefon
        '
        Me.txt_nva_telefon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_telefon.Location = New System.Drawing.Point(280, 9)
        Me.txt_nva_telefon.Name = "txt_nva_telefon"
        Me.txt_nva_telefon.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_telefon.TabIndex = 7
        '
        'txt_nva_ad
        '
        Me.txt_nva_ad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_ad.Location = New System.Drawing.Point(95, 31)
        Me.txt_nva_ad.Name = "txt_nva_ad"
        Me.txt_nva_ad.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_ad.TabIndex = 3
        '
        'btnguncelle
        '
        Me.btnguncelle.Image = CType(resources.GetObject("btnguncelle.Image"), System.Drawing.Image)
        Me.btnguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnguncelle.Location = New System.Drawing.Point(125, 10)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(74, 30)
        Me.btnguncelle.TabIndex = 135
        Me.btnguncelle.Text = "Güncelle"
        Me.btnguncelle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnguncelle.UseVisualStyleBackColor = True
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnara.Location = New System.Drawing.Point(243, 10)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(48, 30)
        Me.btnara.TabIndex = 134
        Me.btnara.Text = "Ara"
        Me.btnara.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnara.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsil.Location = New System.Drawing.Point(200, 10)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(44, 30)
        Me.btnsil.TabIndex = 133
        Me.btnsil.Text = "Sil"
        Me.btnsil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'NewButton
        '
        Me.NewButton.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.NewButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NewButton.Location = New System.Drawing.Point(11, 11)
        Me.NewButton.Name = "btnyeni"
        Me.NewButton.Size = New System.Drawing.Size(50, 30)
        Me.NewButton.TabIndex = 131
        Me.NewButton.Text = "Yeni"
        Me.NewButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NewButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.SaveButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveButton.Location = New System.Drawing.Point(61, 11)
        Me.SaveButton.Name = "btnkaydet"
        Me.SaveButton.Size = New System.Drawing.Size(61, 30)
        Me.SaveButton.TabIndex = 132
        Me.SaveButton.Text = "Kaydet"
        Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'frmkullanici
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(767, 454)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_tbl_carikart)
        Me.Controls.Add(Me.txt_int_kullanici_id)
        Me.Controls.Add(Me.pnl_tbl_kullanici)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmkullanici"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kullanıcı"
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        CType(Me.dgv_tbl_carikart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_tbl_kullanici.ResumeLayout(False)
        Me.pnl_tbl_kullanici.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbluyari As Label
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents dgv_tbl_carikart As DataGridView
    Friend WithEvents txt_nva_kullanicikod As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_int_kullanici_id As Label
    Friend WithEvents pnl_tbl_kullanici As Panel
    Friend WithEvents PermissionComboBox As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_nva_kullanicisifre As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_nva_soyad As TextBox
    Friend WithEvents txt_nva_adres As TextBox
    Friend WithEvents txt_nva_email As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_nva_telefon As TextBox
    Friend WithEvents txt_nva_ad As TextBox
    Friend WithEvents kullanici_id As DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents NameColumn As DataGridViewTextBoxColumn
    Friend WithEvents soyad As DataGridViewTextBoxColumn
    Friend WithEvents sifre As DataGridViewTextBoxColumn
    Friend WithEvents PermissionIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents PermissionColumn As DataGridViewTextBoxColumn
    Friend WithEvents telefon As DataGridViewTextBoxColumn
    Friend WithEvents email As DataGridViewTextBoxColumn
    Friend WithEvents adres As DataGridViewTextBoxColumn
    Friend WithEvents btnguncelle As Button
    Friend WithEvents btnara As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents NewButton As Button
    Friend WithEvents SaveButton As Button
End Class
