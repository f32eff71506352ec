<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmlstgelirgider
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmlstgelirgider))
        Me.msk_dat_makbuztarihi1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_cariadi = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ddl_int_islemturu_id = New System.Windows.Forms.ComboBox()
        Me.txt_nva_makbuzno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnsontarihsec = New System.Windows.Forms.Button()
        Me.btnkasatarihsec = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btntemizle = New System.Windows.Forms.Button()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.btnrapor = New System.Windows.Forms.Button()
        Me.btnodeme = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btntahsilat = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.dgv_tbl_kasaislem = New System.Windows.Forms.DataGridView()
        Me.msk_dat_makbuztarihi = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gelirgider_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hareket_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.firmaadi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.firma_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.makbuztarihi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.makbuzno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.islemturu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.islemturu_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.aciklama = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbltopkar = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbltopgider = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.lbltopgelir = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnara = New System.Windows.Forms.Button()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'msk_dat_makbuztarihi1
        '
        Me.msk_dat_makbuztarihi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi1.Location = New System.Drawing.Point(746, 10)
        Me.msk_dat_makbuztarihi1.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi1.Name = "msk_dat_makbuztarihi1"
        Me.msk_dat_makbuztarihi1.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi1.TabIndex = 231
        Me.msk_dat_makbuztarihi1.ValidatingType = GetType(Date)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(733, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 233
        Me.Label7.Text = "-"
        '
        'txt_nva_cariadi
        '
        Me.txt_nva_cariadi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_cariadi.Location = New System.Drawing.Point(443, 7)
        Me.txt_nva_cariadi.Name = "txt_nva_cariadi"
        Me.txt_nva_cariadi.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_cariadi.TabIndex = 230
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(396, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 229
        Me.Label4.Text = "Cari Adı:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(197, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 228
        Me.Label3.Text = "İşlem Türü:"
        '
        'ddl_int_islemturu_id
        '
        Me.ddl_int_islemturu_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_islemturu_id.FormattingEnabled = True
        Me.ddl_int_islemturu_id.Location = New System.Drawing.Point(256, 7)
        Me.ddl_int_islemturu_id.Name = "ddl_int_islemturu_id"
        Me.ddl_int_islemturu_id.Size = New System.Drawing.Size(132, 21)
        Me.ddl_int_islemturu_id.TabIndex = 227
        '
        'txt_nva_makbuzno
        '
        Me.txt_nva_makbuzno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_makbuzno.Location = New System.Drawing.Point(75, 7)
        Me.txt_nva_makbuzno.Name = "txt_nva_makbuzno"
        Me.txt_nva_makbuzno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_makbuzno.TabIndex = 226
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 225
        Me.Label1.Text = "Makbuz No:"
        '
        'btnsontarihsec
        '
        Me.btnsontarihsec.BackgroundImage = CType(resources.GetObject("btnsontarihsec.BackgroundImage"), System.Drawing.Image)
        Me.btnsontarihsec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnsontarihsec.Image = CType(resources.GetObject("btnsontarihsec.Image"), System.Drawing.Image)
        Me.btnsontarihsec.Location = New System.Drawing.Point(816, 8)
        Me.btnsontarihsec.Name = "btnsontarihsec"
        Me.btnsontarihsec.Size = New System.Drawing.Size(28, 25)
        Me.btnsontarihsec.TabIndex = 232
        Me.btnsontarihsec.UseVisualStyleBackColor = True
        '
        'btnkasatarihsec
        '
        Me.btnkasatarihsec.BackgroundImage = CType(resources.GetObject("btnkasatarihsec.BackgroundImage"), System.Drawing.Image)
        Me.btnkasatarihsec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnkasatarihsec.Image = CType(resources.GetObject("btnkasatarihsec.Image"), System.Drawing.Image)
        Me.btnkasatarihsec.Location = New System.Drawing.Point(699, 8)
        Me.btnkasatarihsec.Name = "btnkasatarihsec"
        Me.btnkasatarihsec.Size = New System.Drawing.Size(28, 25)
        Me.btnkasatarihsec.TabIndex = 221
        Me.btnkasatarihsec.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.lbltopkar)
        Me.grbislem.Controls.Add(Me.Label8)
        Me.grbislem.Controls.Add(Me.lbltopgider)
        Me.grbislem.Controls.Add(Me.lbl8)
        Me.grbislem.Controls.Add(Me.lbltopgelir)
        Me.grbislem.Controls.Add(Me.Label5)
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.btnrapor)
        Me.grbislem.Controls.Add(Me.btnodeme)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btntahsilat)
        Me.grbislem.Controls.Add(Me.lbluyari)
        Me.grbislem.Location = New System.Drawing.Point(3, 389)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(1332, 73)
        Me.grbislem.TabIndex = 222
        Me.grbislem.TabStop = False
        '
        'btntemizle
        '
        Me.btntemizle.Image = CType(resources.GetObject("btntemizle.Image"), System.Drawing.Image)
        Me.btntemizle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntemizle.Location = New System.Drawing.Point(886, 5)
        Me.btntemizle.Name = "btntemizle"
        Me.btntemizle.Size = New System.Drawing.Size(65, 30)
        Me.btntemizle.TabIndex = 167
        Me.btntemizle.Text = "Temizle"
        Me.btntemizle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntemizle.UseVisualStyleBackColor = True
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntasarla.Location = New System.Drawing.Point(346, 14)
        Me.btntasarla.Name = "btntasarla"
        Me.btntasarla.Size = New System.Drawing.Size(54, 55)
        Me.btntasarla.TabIndex = 166
        Me.btntasarla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntasarla.UseVisualStyleBackColor = True
        '
        'btnrapor
        '
        Me.btnrapor.AutoSize = True
        Me.btnrapor.Image = CType(resources.GetObject("btnrapor.Image"), System.Drawing.Image)
        Me.btnrapor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnrapor.Location = New System.Drawing.Point(290, 13)
        Me.btnrapor.Name = "btnrapor"
        Me.btnrapor.Size = New System.Drawing.Size(56, 56)
        Me.btnrapor.TabIndex = 165
        Me.btnrapor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnrapor.UseVisualStyleBackColor = True
        '
        'btnodeme
        '
        Me.btnodeme.Image = CType(resources.GetObject("btnodeme.Image"), System.Drawing.Image)
        Me.btnodeme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnodeme.Location = New System.Drawing.Point(84, 19)
        Me.btnodeme.Name = "btnodeme"
        Me.btnodeme.Size = New System.Drawing.Size(65, 30)
        Me.btnodeme.TabIndex = 39
        Me.btnodeme.Text = "Gider"
        Me.btnodeme.UseVisualStyleBackColor = True
        '
        'btnduzelt
        '
        Me.btnduzelt.Image = CType(resources.GetObject("btnduzelt.Image"), System.Drawing.Image)
        Me.btnduzelt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnduzelt.Location = New System.Drawing.Point(150, 19)
        Me.btnduzelt.Name = "btnduzelt"
        Me.btnduzelt.Size = New System.Drawing.Size(66, 30)
        Me.btnduzelt.TabIndex = 38
        Me.btnduzelt.Text = "Değiştir"
        Me.btnduzelt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnduzelt.UseVisualStyleBackColor = True
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsil.Location = New System.Drawing.Point(218, 19)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(66, 30)
        Me.btnsil.TabIndex = 37
        Me.btnsil.Text = "Sil"
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'btntahsilat
        '
        Me.btntahsilat.Image = CType(resources.GetObject("btntahsilat.Image"), System.Drawing.Image)
        Me.btntahsilat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntahsilat.Location = New System.Drawing.Point(17, 19)
        Me.btntahsilat.Name = "btntahsilat"
        Me.btntahsilat.Size = New System.Drawing.Size(68, 30)
        Me.btntahsilat.TabIndex = 35
        Me.btntahsilat.Text = "Gelir"
        Me.btntahsilat.UseVisualStyleBackColor = True
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(817, 35)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 23
        '
        'dgv_tbl_kasaislem
        '
        Me.dgv_tbl_kasaislem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_kasaislem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_kasaislem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_kasaislem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_kasaislem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.gelirgider_id, Me.hareket_id, Me.firmaadi, Me.firma_id, Me.makbuztarihi, Me.makbuzno, Me.islemturu, Me.islemturu_id, Me.tutar, Me.aciklama})
        Me.dgv_tbl_kasaislem.Location = New System.Drawing.Point(10, 36)
        Me.dgv_tbl_kasaislem.Name = "dgv_tbl_kasaislem"
        Me.dgv_tbl_kasaislem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_kasaislem.Size = New System.Drawing.Size(1325, 349)
        Me.dgv_tbl_kasaislem.TabIndex = 218
        '
        'msk_dat_makbuztarihi
        '
        Me.msk_dat_makbuztarihi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi.Location = New System.Drawing.Point(629, 10)
        Me.msk_dat_makbuztarihi.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi.Name = "msk_dat_makbuztarihi"
        Me.msk_dat_makbuztarihi.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi.TabIndex = 219
        Me.msk_dat_makbuztarihi.ValidatingType = GetType(Date)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(554, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 220
        Me.Label2.Text = "Makbuz Tarihi:"
        '
        'gelirgider_id
        '
        Me.gelirgider_id.DataPropertyName = "gelirgider_id"
        Me.gelirgider_id.HeaderText = "gelirgider_id"
        Me.gelirgider_id.Name = "gelirgider_id"
        Me.gelirgider_id.Visible = False
        '
        'hareket_id
        '
        Me.hareket_id.DataPropertyName = "hareket_id"
        Me.hareket_id.HeaderText = "hareket_id"
        Me.hareket_id.Name = "hareket_id"
        Me.hareket_id.Visible = False
        '
        'firmaadi
        '
        Me.firmaadi.DataPropertyName = "firmaadi"
        Me.firmaadi.HeaderText = "Firma"
        Me.firmaadi.Name = "firmaadi"
        '
        'firma_id
        '
        Me.firma_id.DataPropertyName = "firma_id"
        Me.firma_id.HeaderText = "firma_id"
        Me.firma_id.Name = "firma_id"
        Me.firma_id.Visible = False
        '
        'makbuztarihi
        '
        Me.makbuztarihi.DataPropertyName = "makbuztarihi"
        Me.makbuztarihi.HeaderText = "Makbuz Tarihi"
        Me.makbuztarihi.Name = "makbuztarihi"
        '
        'makbuzno
        '
        Me.makbuzno.DataPropertyName = "makbuzno"
        Me.makbuzno.HeaderText = "Makbuz No"
        Me.makbuzno.Name = "makbuzno"
        '
        'islemturu
        '
        Me.islemturu.DataPropertyName = "islemturu"
        Me.islemturu.HeaderText = "İşlem Türü"
        Me.islemturu.Name = "islemturu"
        '
        'islemturu_id
        '
        Me.islemturu_id.DataPropertyName = "islemturu_id"
        Me.islemturu_id.HeaderText = "islemturu_id"
        Me.islemturu_id.Name = "islemturu_id"
        Me.islemturu_id.Visible = False
        '
        'tutar
        '
        Me.tutar.DataPropertyName = "tutar"
        Me.tutar.HeaderText = "Tutar"
        Me.tutar.Name = "tutar"
        '
        'aciklama
        '
        Me.aciklama.DataPropertyName = "aciklama"
        Me.aciklama.HeaderText = "Açıklama"
        Me.aciklama.Name = "aciklama"
        '
        'lbltopkar
        '
        Me.lbltopkar.AutoSize = True
        Me.lbltopkar.Location = New System.Drawing.Point(1215, 35)
        Me.lbltopkar.Name = "lbltopkar"
        Me.lbltopkar.Size = New System.Drawing.Size(13, 13)
        Me.lbltopkar.TabIndex = 245
        Me.lbltopkar.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(1145, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 13)
        Me.Label8.TabIndex = 244
        Me.Label8.Text = "Toplam Kar:"
        '
        'lbltopgider
        '
        Me.lbltopgider.AutoSize = True
        Me.lbltopgider.Location = New System.Drawing.Point(1051, 36)
        Me.lbltopgider.Name = "lbltopgider"
        Me.lbltopgider.Size = New System.Drawing.Size(13, 13)
        Me.lbltopgider.TabIndex = 243
        Me.lbltopgider.Text = "0"
        '
        'lbl8
        '
        Me.lbl8.AutoSize = True
        Me.lbl8.Location = New System.Drawing.Point(972, 36)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(73, 13)
        Me.lbl8.TabIndex = 242
        Me.lbl8.Text = "Toplam Gider:"
        '
        'lbltopgelir
        '
        Me.lbltopgelir.AutoSize = True
        Me.lbltopgelir.Location = New System.Drawing.Point(847, 35)
        Me.lbltopgelir.Name = "lbltopgelir"
        Me.lbltopgelir.Size = New System.Drawing.Size(13, 13)
        Me.lbltopgelir.TabIndex = 241
        Me.lbltopgelir.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(772, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 240
        Me.Label5.Text = "Toplam Gelir:"
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.Location = New System.Drawing.Point(850, 7)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(30, 25)
        Me.btnara.TabIndex = 273
        Me.btnara.UseVisualStyleBackColor = True
        '
        'Frmlstgelirgider
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1347, 462)
        Me.Controls.Add(Me.btnara)
        Me.Controls.Add(Me.btntemizle)
        Me.Controls.Add(Me.msk_dat_makbuztarihi1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_nva_cariadi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ddl_int_islemturu_id)
        Me.Controls.Add(Me.txt_nva_makbuzno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnsontarihsec)
        Me.Controls.Add(Me.btnkasatarihsec)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_tbl_kasaislem)
        Me.Controls.Add(Me.msk_dat_makbuztarihi)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frmlstgelirgider"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gelir Gider Liste"
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msk_dat_makbuztarihi1 As MaskedTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_cariadi As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ddl_int_islemturu_id As ComboBox
    Friend WithEvents txt_nva_makbuzno As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnsontarihsec As Button
    Friend WithEvents btnkasatarihsec As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents btntemizle As Button
    Friend WithEvents btntasarla As Button
    Friend WithEvents btnrapor As Button
    Friend WithEvents btnodeme As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents btntahsilat As Button
    Friend WithEvents lbluyari As Label
    Friend WithEvents dgv_tbl_kasaislem As DataGridView
    Friend WithEvents msk_dat_makbuztarihi As MaskedTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents gelirgider_id As DataGridViewTextBoxColumn
    Friend WithEvents hareket_id As DataGridViewTextBoxColumn
    Friend WithEvents firmaadi As DataGridViewTextBoxColumn
    Friend WithEvents firma_id As DataGridViewTextBoxColumn
    Friend WithEvents makbuztarihi As DataGridViewTextBoxColumn
    Friend WithEvents makbuzno As DataGridViewTextBoxColumn
    Friend WithEvents islemturu As DataGridViewTextBoxColumn
    Friend WithEvents islemturu_id As DataGridViewTextBoxColumn
    Friend WithEvents tutar As DataGridViewTextBoxColumn
    Friend WithEvents aciklama As DataGridViewTextBoxColumn
    Friend WithEvents lbltopkar As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lbltopgider As Label
    Friend WithEvents lbl8 As Label
    Friend WithEvents lbltopgelir As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents btnara As Button
End Class
