<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmlstaidat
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frmlstaidat))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.msk_dat_makbuztarihi = New System.Windows.Forms.MaskedTextBox()
        Me.btntasarla = New System.Windows.Forms.Button()
        Me.btnrapor = New System.Windows.Forms.Button()
        Me.btnkasatarihsec = New System.Windows.Forms.Button()
        Me.btnduzelt = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btntahsilat = New System.Windows.Forms.Button()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.msk_dat_makbuztarihi1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_nva_adsoyad = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ddl_int_ay_id = New System.Windows.Forms.ComboBox()
        Me.txt_nva_daireno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnsontarihsec = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.dgv_tbl_kasaislem = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ddl_int_yil_id = New System.Windows.Forms.ComboBox()
        Me.btnara = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.aidat_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Daire_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yil_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ay_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.makbuztarihi = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.makbuzno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blokno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Daireno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tutar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbislem.SuspendLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(622, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 236
        Me.Label2.Text = "Makbuz Tarihi:"
        '
        'msk_dat_makbuztarihi
        '
        Me.msk_dat_makbuztarihi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi.Location = New System.Drawing.Point(705, 9)
        Me.msk_dat_makbuztarihi.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi.Name = "msk_dat_makbuztarihi"
        Me.msk_dat_makbuztarihi.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi.TabIndex = 235
        Me.msk_dat_makbuztarihi.ValidatingType = GetType(Date)
        '
        'btntasarla
        '
        Me.btntasarla.Image = CType(resources.GetObject("btntasarla.Image"), System.Drawing.Image)
        Me.btntasarla.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntasarla.Location = New System.Drawing.Point(281, 17)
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
        Me.btnrapor.Location = New System.Drawing.Point(226, 17)
        Me.btnrapor.Name = "btnrapor"
        Me.btnrapor.Size = New System.Drawing.Size(56, 56)
        Me.btnrapor.TabIndex = 165
        Me.btnrapor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnrapor.UseVisualStyleBackColor = True
        '
        'btnkasatarihsec
        '
        Me.btnkasatarihsec.BackgroundImage = CType(resources.GetObject("btnkasatarihsec.BackgroundImage"), System.Drawing.Image)
        Me.btnkasatarihsec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnkasatarihsec.Image = CType(resources.GetObject("btnkasatarihsec.Image"), System.Drawing.Image)
        Me.btnkasatarihsec.Location = New System.Drawing.Point(775, 7)
        Me.btnkasatarihsec.Name = "btnkasatarihsec"
        Me.btnkasatarihsec.Size = New System.Drawing.Size(28, 25)
        Me.btnkasatarihsec.TabIndex = 237
        Me.btnkasatarihsec.UseVisualStyleBackColor = True
        '
        'btnduzelt
        '
        Me.btnduzelt.Image = CType(resources.GetObject("btnduzelt.Image"), System.Drawing.Image)
        Me.btnduzelt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnduzelt.Location = New System.Drawing.Point(88, 17)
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
        Me.btnsil.Location = New System.Drawing.Point(156, 17)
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
        Me.btntahsilat.Location = New System.Drawing.Point(17, 17)
        Me.btntahsilat.Name = "btntahsilat"
        Me.btntahsilat.Size = New System.Drawing.Size(68, 30)
        Me.btntahsilat.TabIndex = 35
        Me.btntahsilat.Text = "Aidat"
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
        'msk_dat_makbuztarihi1
        '
        Me.msk_dat_makbuztarihi1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.msk_dat_makbuztarihi1.Location = New System.Drawing.Point(822, 9)
        Me.msk_dat_makbuztarihi1.Mask = "00/00/0000"
        Me.msk_dat_makbuztarihi1.Name = "msk_dat_makbuztarihi1"
        Me.msk_dat_makbuztarihi1.Size = New System.Drawing.Size(69, 20)
        Me.msk_dat_makbuztarihi1.TabIndex = 245
        Me.msk_dat_makbuztarihi1.ValidatingType = GetType(Date)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(809, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 13)
        Me.Label7.TabIndex = 247
        Me.Label7.Text = "-"
        '
        'txt_nva_adsoyad
        '
        Me.txt_nva_adsoyad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_adsoyad.Location = New System.Drawing.Point(506, 7)
        Me.txt_nva_adsoyad.Name = "txt_nva_adsoyad"
        Me.txt_nva_adsoyad.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_adsoyad.TabIndex = 244
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(444, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 243
        Me.Label4.Text = "Ad Soyad:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(279, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 242
        Me.Label3.Text = "Ay:"
        '
        'ddl_int_ay_id
        '
        Me.ddl_int_ay_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_ay_id.FormattingEnabled = True
        Me.ddl_int_ay_id.Location = New System.Drawing.Point(307, 9)
        Me.ddl_int_ay_id.Name = "ddl_int_ay_id"
        Me.ddl_int_ay_id.Size = New System.Drawing.Size(106, 21)
        Me.ddl_int_ay_id.TabIndex = 241
        '
        'txt_nva_daireno
        '
        Me.txt_nva_daireno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_daireno.Location = New System.Drawing.Point(77, 9)
        Me.txt_nva_daireno.Name = "txt_nva_daireno"
        Me.txt_nva_daireno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_daireno.TabIndex = 240
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 239
        Me.Label1.Text = "Daire No:"
        '
        'btnsontarihsec
        '
        Me.btnsontarihsec.BackgroundImage = CType(resources.GetObject("btnsontarihsec.BackgroundImage"), System.Drawing.Image)
        Me.btnsontarihsec.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnsontarihsec.Image = CType(resources.GetObject("btnsontarihsec.Image"), System.Drawing.Image)
        Me.btnsontarihsec.Location = New System.Drawing.Point(892, 7)
        Me.btnsontarihsec.Name = "btnsontarihsec"
        Me.btnsontarihsec.Size = New System.Drawing.Size(28, 25)
        Me.btnsontarihsec.TabIndex = 246
        Me.btnsontarihsec.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btntasarla)
        Me.grbislem.Controls.Add(Me.btnrapor)
        Me.grbislem.Controls.Add(Me.btnduzelt)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btntahsilat)
        Me.grbislem.Controls.Add(Me.lbluyari)
        Me.grbislem.Location = New System.Drawing.Point(5, 391)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(1251, 73)
        Me.grbislem.TabIndex = 238
        Me.grbislem.TabStop = False
        '
        'dgv_tbl_kasaislem
        '
        Me.dgv_tbl_kasaislem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_kasaislem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_kasaislem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_kasaislem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_kasaislem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.aidat_id, Me.Daire_id, Me.yil_id, Me.ay_id, Me.makbuztarihi, Me.yil, Me.Ay, Me.makbuzno, Me.blokno, Me.Daireno, Me.kat, Me.ad, Me.soyad, Me.tutar})
        Me.dgv_tbl_kasaislem.Location = New System.Drawing.Point(12, 38)
        Me.dgv_tbl_kasaislem.Name = "dgv_tbl_kasaislem"
        Me.dgv_tbl_kasaislem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_kasaislem.Size = New System.Drawing.Size(1244, 349)
        Me.dgv_tbl_kasaislem.TabIndex = 234
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(180, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 251
        Me.Label6.Text = "Yıl:"
        '
        'ddl_int_yil_id
        '
        Me.ddl_int_yil_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_yil_id.FormattingEnabled = True
        Me.ddl_int_yil_id.Location = New System.Drawing.Point(203, 8)
        Me.ddl_int_yil_id.Name = "ddl_int_yil_id"
        Me.ddl_int_yil_id.Size = New System.Drawing.Size(70, 21)
        Me.ddl_int_yil_id.TabIndex = 250
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.Location = New System.Drawing.Point(926, 6)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(30, 25)
        Me.btnara.TabIndex = 272
        Me.btnara.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(962, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 30)
        Me.Button1.TabIndex = 276
        Me.Button1.Text = "Temizle"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'aidat_id
        '
        Me.aidat_id.DataPropertyName = "aidat_id"
        Me.aidat_id.HeaderText = "aidat_id"
        Me.aidat_id.Name = "aidat_id"
        Me.aidat_id.Visible = False
        '
        'Daire_id
        '
        Me.Daire_id.DataPropertyName = "Daire_id"
        Me.Daire_id.HeaderText = "Daire_id"
        Me.Daire_id.Name = "Daire_id"
        Me.Daire_id.Visible = False
        '
        'yil_id
        '
        Me.yil_id.DataPropertyName = "yil_id"
        Me.yil_id.HeaderText = "yil_id"
        Me.yil_id.Name = "yil_id"
        Me.yil_id.Visible = False
        '
        'ay_id
        '
        Me.ay_id.DataPropertyName = "ay_id"
        Me.ay_id.HeaderText = "ay_id"
        Me.ay_id.Name = "ay_id"
        Me.ay_id.Visible = False
        '
        'makbuztarihi
        '
        Me.makbuztarihi.DataPropertyName = "makbuztarihi"
        Me.makbuztarihi.HeaderText = "Makbuz Tarihi"
        Me.makbuztarihi.Name = "makbuztarihi"
        '
        'yil
        '
        Me.yil.DataPropertyName = "yil"
        Me.yil.HeaderText = "Yıl"
        Me.yil.Name = "yil"
        '
        'Ay
        '
        Me.Ay.DataPropertyName = "Ay"
        Me.Ay.HeaderText = "Ay"
        Me.Ay.Name = "Ay"
        '
        'makbuzno
        '
        Me.makbuzno.DataPropertyName = "makbuzno"
        Me.makbuzno.HeaderText = "Makbuz No"
        Me.makbuzno.Name = "makbuzno"
        '
        'blokno
        '
        Me.blokno.DataPropertyName = "blokno"
        Me.blokno.HeaderText = "Blok no"
        Me.blokno.Name = "blokno"
        '
        'Daireno
        '
        Me.Daireno.DataPropertyName = "Daireno"
        Me.Daireno.HeaderText = "Daire no"
        Me.Daireno.Name = "Daireno"
        '
        'kat
        '
        Me.kat.DataPropertyName = "kat"
        Me.kat.HeaderText = "Kat"
        Me.kat.Name = "kat"
        '
        'ad
        '
        Me.ad.DataPropertyName = "ad"
        Me.ad.HeaderText = "Ad"
        Me.ad.Name = "ad"
        '
        'soyad
        '
        Me.soyad.DataPropertyName = "soyad"
        Me.soyad.HeaderText = "Soyad"
        Me.soyad.Name = "soyad"
        '
        'tutar
        '
        Me.tutar.DataPropertyName = "tutar"
        Me.tutar.HeaderText = "Tutar"
        Me.tutar.Name = "tutar"
        '
        'Frmlstaidat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1260, 510)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnara)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ddl_int_yil_id)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.msk_dat_makbuztarihi)
        Me.Controls.Add(Me.btnkasatarihsec)
        Me.Controls.Add(Me.msk_dat_makbuztarihi1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_nva_adsoyad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ddl_int_ay_id)
        Me.Controls.Add(Me.txt_nva_daireno)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnsontarihsec)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.dgv_tbl_kasaislem)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frmlstaidat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aidat Listesi"
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents msk_dat_makbuztarihi As MaskedTextBox
    Friend WithEvents btntasarla As Button
    Friend WithEvents btnrapor As Button
    Friend WithEvents btnkasatarihsec As Button
    Friend WithEvents btnduzelt As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents btntahsilat As Button
    Friend WithEvents lbluyari As Label
    Friend WithEvents msk_dat_makbuztarihi1 As MaskedTextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_nva_adsoyad As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents ddl_int_ay_id As ComboBox
    Friend WithEvents txt_nva_daireno As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnsontarihsec As Button
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents dgv_tbl_kasaislem As DataGridView
    Friend WithEvents Label6 As Label
    Friend WithEvents ddl_int_yil_id As ComboBox
    Friend WithEvents btnara As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents aidat_id As DataGridViewTextBoxColumn
    Friend WithEvents Daire_id As DataGridViewTextBoxColumn
    Friend WithEvents yil_id As DataGridViewTextBoxColumn
    Friend WithEvents ay_id As DataGridViewTextBoxColumn
    Friend WithEvents makbuztarihi As DataGridViewTextBoxColumn
    Friend WithEvents yil As DataGridViewTextBoxColumn
    Friend WithEvents Ay As DataGridViewTextBoxColumn
    Friend WithEvents makbuzno As DataGridViewTextBoxColumn
    Friend WithEvents blokno As DataGridViewTextBoxColumn
    Friend WithEvents Daireno As DataGridViewTextBoxColumn
    Friend WithEvents kat As DataGridViewTextBoxColumn
    Friend WithEvents ad As DataGridViewTextBoxColumn
    Friend WithEvents soyad As DataGridViewTextBoxColumn
    Friend WithEvents tutar As DataGridViewTextBoxColumn
End Class
