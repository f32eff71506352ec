<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmfirma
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmfirma))
        Me.txt_nva_email = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_nva_telefon = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.txt_nva_yetkiliadisoyadi = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nva_adres = New System.Windows.Forms.TextBox()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.NewButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.txt_int_uye_id = New System.Windows.Forms.Label()
        Me.CompaniesGrid = New System.Windows.Forms.DataGridView()
        Me.firma_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.firmakodu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.firmaadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yetkiliadisoyadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl_tbl_firma = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_nva_firmaadi = New System.Windows.Forms.TextBox()
        Me.txt_nva_firmakodu = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grbislem.SuspendLayout()
        CType(Me.CompaniesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_tbl_firma.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_nva_email
        '
        Me.txt_nva_email.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_email.Location = New System.Drawing.Point(269, 34)
        Me.txt_nva_email.Name = "txt_nva_email"
        Me.txt_nva_email.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_email.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(231, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Email:"
        '
        'txt_nva_telefon
        '
        Me.txt_nva_telefon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_telefon.Location = New System.Drawing.Point(269, 8)
        Me.txt_nva_telefon.Name = "txt_nva_telefon"
        Me.txt_nva_telefon.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_telefon.TabIndex = 24
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(151, 425)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 47
        '
        'txt_nva_yetkiliadisoyadi
        '
        Me.txt_nva_yetkiliadisoyadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_yetkiliadisoyadi.Location = New System.Drawing.Point(95, 54)
        Me.txt_nva_yetkiliadisoyadi.Name = "txt_nva_yetkiliadisoyadi"
        Me.txt_nva_yetkiliadisoyadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_yetkiliadisoyadi.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(2, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Yetkili Adı Soyadı:"
        '
        'txt_nva_adres
        '
        Me.txt_nva_adres.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adres.Location = New System.Drawing.Point(269, 60)
        Me.txt_nva_adres.Multiline = True
        Me.txt_nva_adres.Name = "txt_nva_adres"
        Me.txt_nva_adres.Size = New System.Drawing.Size(199, 77)
        Me.txt_nva_adres.TabIndex = 9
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
        Me.grbislem.Location = New System.Drawing.Point(13, 208)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(775, 47)
        Me.grbislem.TabIndex = 44
        Me.grbislem.TabStop = False
        '
        'btnguncelle
        '
        Me.btnguncelle.Image = CType(resources.GetObject("btnguncelle.Image"), System.Drawing.Image)
        Me.btnguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnguncelle.Location = New System.Drawing.Point(121, 10)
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
        Me.btnara.Location = New System.Drawing.Point(239, 10)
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
        Me.btnsil.Location = New System.Drawing.Point(196, 10)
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
        Me.NewButton.Location = New System.Drawing.Point(7, 11)
        Me.NewButton.Name = "NewButton"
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
        Me.SaveButton.Location = New System.Drawing.Point(57, 11)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(61, 30)
        Me.SaveButton.TabIndex = 132
        Me.SaveButton.Text = "Kaydet"
        Me.SaveButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(340, 19)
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
        Me.txtara.Size = New System.Drawing.Size(260, 20)
        Me.txtara.TabIndex = 128
        '
        'txt_int_uye_id
        '
        Me.txt_int_uye_id.AutoSize = True
        Me.txt_int_uye_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt_int_uye_id.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_int_uye_id.Location = New System.Drawing.Point(14, 425)
        Me.txt_int_uye_id.Name = "txt_int_uye_id"
        Me.txt_int_uye_id.Size = New System.Drawing.Size(32, 13)
        Me.txt_int_uye_id.TabIndex = 46
        Me.txt_int_uye_id.Text = "uyeid"
        Me.txt_int_uye_id.Visible = False
        '
        'CompaniesGrid
        '
        Me.CompaniesGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CompaniesGrid.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.CompaniesGrid.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CompaniesGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CompaniesGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.firma_id, Me.firmakodu, Me.firmaadi, Me.yetkiliadisoyadi, Me.telefon, Me.email, Me.soyad})
        Me.CompaniesGrid.GridColor = System.Drawing.SystemColors.Info
        Me.CompaniesGrid.Location = New System.Drawing.Point(12, 261)
        Me.CompaniesGrid.Name = "CompaniesGrid"
        Me.CompaniesGrid.Size = New System.Drawing.Size(776, 144)
        Me.CompaniesGrid.TabIndex = 45
        '
        'firma_id
        '
        Me.firma_id.DataPropertyName = "firma_id"
        Me.firma_id.HeaderText = "firma_id"
        Me.firma_id.Name = "firma_id"
        Me.firma_id.Visible = False
        '
        'firmakodu
        '
        Me.firmakodu.DataPropertyName = "firmakodu"
        Me.firmakodu.HeaderText = "Firma Kodu"
        Me.firmakodu.Name = "firmakodu"
        '
        'firmaadi
        '
        Me.firmaadi.DataPropertyName = "firmaadi"
        Me.firmaadi.HeaderText = "Firma Adı"
        Me.firmaadi.Name = "firmaadi"
        '
        'yetkiliadisoyadi
        '
        Me.yetkiliadisoyadi.DataPropertyName = "yetkiliadisoyadi"
        Me.yetkiliadisoyadi.HeaderText = "Yetkili Ad Soyad"
        Me.yetkiliadisoyadi.Name = "yetkiliadisoyadi"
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
        'soyad
        '
        Me.soyad.DataPropertyName = "soyad"
        Me.soyad.HeaderText = "Soyad"
        Me.soyad.Name = "soyad"
        '
        'pnl_tbl_firma
        '
        Me.pnl_tbl_firma.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_tbl_firma.Controls.Add(Me.txt_nva_email)
        Me.pnl_tbl_firma.Controls.Add(Me.Label4)
        Me.pnl_tbl_firma.Controls.Add(Me.txt_nva_yetkiliadisoyadi)
        Me.pnl_tbl_firma.Controls.Add(Me.Label2)
        Me.pnl_tbl_firma.Controls.Add(Me.txt_nva_telefon)
        Me.pnl_tbl_firma.Controls.Add(Me.txt_nva_adres)
        Me.pnl_tbl_firma.Controls.Add(Me.Label6)
        Me.pnl_tbl_firma.Controls.Add(Me.Label3)
        Me.pnl_tbl_firma.Controls.Add(Me.Label5)
        Me.pnl_tbl_firma.Controls.Add(Me.txt_nva_firmaadi)
        Me.pnl_tbl_firma.Controls.Add(Me.txt_nva_firmakodu)
        Me.pnl_tbl_firma.Controls.Add(Me.Label1)
        Me.pnl_tbl_firma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.pnl_tbl_firma.Location = New System.Drawing.Point(13, 13)
        Me.pnl_tbl_firma.Name = "pnl_tbl_firma"
        Me.pnl_tbl_firma.Size = New System.Drawing.Size(775, 189)
        Me.pnl_tbl_firma.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(226, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Adres:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(218, 12)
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
        Me.Label5.Location = New System.Drawing.Point(37, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Firma Adı:"
        '
        'txt_nva_firmaadi
        '
        Me.txt_nva_firmaadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_firmaadi.Location = New System.Drawing.Point(95, 31)
        Me.txt_nva_firmaadi.Name = "txt_nva_firmaadi"
        Me.txt_nva_firmaadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_firmaadi.TabIndex = 3
        '
        'txt_nva_firmakodu
        '
        Me.txt_nva_firmakodu.AcceptsReturn = True
        Me.txt_nva_firmakodu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_firmakodu.Location = New System.Drawing.Point(95, 5)
        Me.txt_nva_firmakodu.Multiline = True
        Me.txt_nva_firmakodu.Name = "txt_nva_firmakodu"
        Me.txt_nva_firmakodu.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_firmakodu.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(27, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Firma Kodu:"
        '
        'frmfirma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.txt_int_uye_id)
        Me.Controls.Add(Me.CompaniesGrid)
        Me.Controls.Add(Me.pnl_tbl_firma)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmfirma"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firma"
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        CType(Me.CompaniesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_tbl_firma.ResumeLayout(False)
        Me.pnl_tbl_firma.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_nva_email As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_nva_telefon As TextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents txt_nva_yetkiliadisoyadi As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_nva_adres As TextBox
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents txt_int_uye_id As Label
    Friend WithEvents CompaniesGrid As DataGridView
    Friend WithEvents pnl_tbl_firma As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_nva_firmaadi As TextBox
    Friend WithEvents txt_nva_firmakodu As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents firma_id As DataGridViewTextBoxColumn
    Friend WithEvents firmakodu As DataGridViewTextBoxColumn
    Friend WithEvents firmaadi As DataGridViewTextBoxColumn
    Friend WithEvents yetkiliadisoyadi As DataGridViewTextBoxColumn
    Friend WithEvents telefon As DataGridViewTextBoxColumn
    Friend WithEvents email As DataGridViewTextBoxColumn
    Friend WithEvents soyad As DataGridViewTextBoxColumn
    Friend WithEvents btnguncelle As Button
    Friend WithEvents btnara As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents NewButton As Button
    Friend WithEvents SaveButton As Button
End Class
