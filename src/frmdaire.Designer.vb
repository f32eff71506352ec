<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmdaire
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmdaire))
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.txt_int_daire_id = New System.Windows.Forms.Label()
        Me.dgv_tbl_uye = New System.Windows.Forms.DataGridView()
        Me.daire_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blokno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.daireno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_int_kat = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.txt_nva_ad = New System.Windows.Forms.TextBox()
        Me.txt_nva_telefon = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_nva_daireno = New System.Windows.Forms.TextBox()
        Me.txt_nva_blokno = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl_tbl_daire = New System.Windows.Forms.Panel()
        Me.txt_nva_soyad = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.dgv_tbl_uye, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.pnl_tbl_daire.SuspendLayout()
        Me.SuspendLayout()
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
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(7, 12)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(50, 30)
        Me.btnyeni.TabIndex = 35
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(57, 12)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(61, 30)
        Me.btnkaydet.TabIndex = 36
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'txt_int_daire_id
        '
        Me.txt_int_daire_id.AutoSize = True
        Me.txt_int_daire_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt_int_daire_id.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txt_int_daire_id.Location = New System.Drawing.Point(2, 413)
        Me.txt_int_daire_id.Name = "txt_int_daire_id"
        Me.txt_int_daire_id.Size = New System.Drawing.Size(32, 13)
        Me.txt_int_daire_id.TabIndex = 41
        Me.txt_int_daire_id.Text = "uyeid"
        Me.txt_int_daire_id.Visible = False
        '
        'dgv_tbl_uye
        '
        Me.dgv_tbl_uye.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_uye.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_uye.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_uye.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_uye.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.daire_id, Me.blokno, Me.daireno, Me.kat, Me.ad, Me.soyad, Me.telefon})
        Me.dgv_tbl_uye.GridColor = System.Drawing.SystemColors.Info
        Me.dgv_tbl_uye.Location = New System.Drawing.Point(0, 249)
        Me.dgv_tbl_uye.Name = "dgv_tbl_uye"
        Me.dgv_tbl_uye.Size = New System.Drawing.Size(776, 144)
        Me.dgv_tbl_uye.TabIndex = 40
        '
        'daire_id
        '
        Me.daire_id.DataPropertyName = "daire_id"
        Me.daire_id.HeaderText = "Daire_id"
        Me.daire_id.Name = "daire_id"
        Me.daire_id.Visible = False
        '
        'blokno
        '
        Me.blokno.DataPropertyName = "blokno"
        Me.blokno.HeaderText = "Blok No"
        Me.blokno.Name = "blokno"
        '
        'daireno
        '
        Me.daireno.DataPropertyName = "daireno"
        Me.daireno.HeaderText = "Daire No"
        Me.daireno.Name = "daireno"
        '
        'kat
        '
        Me.kat.DataPropertyName = "kat"
        Me.kat.HeaderText = "Kat No"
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
        'telefon
        '
        Me.telefon.DataPropertyName = "telefon"
        Me.telefon.HeaderText = "Telefon"
        Me.telefon.Name = "telefon"
        '
        'btnsil
        '
        Me.btnsil.Image = CType(resources.GetObject("btnsil.Image"), System.Drawing.Image)
        Me.btnsil.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsil.Location = New System.Drawing.Point(196, 11)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(44, 30)
        Me.btnsil.TabIndex = 37
        Me.btnsil.Text = "Sil"
        Me.btnsil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnguncelle)
        Me.grbislem.Controls.Add(Me.btnara)
        Me.grbislem.Controls.Add(Me.Label24)
        Me.grbislem.Controls.Add(Me.txtara)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Controls.Add(Me.btnkaydet)
        Me.grbislem.Location = New System.Drawing.Point(1, 196)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(775, 47)
        Me.grbislem.TabIndex = 39
        Me.grbislem.TabStop = False
        '
        'btnguncelle
        '
        Me.btnguncelle.Image = CType(resources.GetObject("btnguncelle.Image"), System.Drawing.Image)
        Me.btnguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnguncelle.Location = New System.Drawing.Point(121, 11)
        Me.btnguncelle.Name = "btnguncelle"
        Me.btnguncelle.Size = New System.Drawing.Size(74, 30)
        Me.btnguncelle.TabIndex = 130
        Me.btnguncelle.Text = "Güncelle"
        Me.btnguncelle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnguncelle.UseVisualStyleBackColor = True
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnara.Location = New System.Drawing.Point(239, 11)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(48, 30)
        Me.btnara.TabIndex = 39
        Me.btnara.Text = "Ara"
        Me.btnara.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnara.UseVisualStyleBackColor = True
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
        'txt_int_kat
        '
        Me.txt_int_kat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_kat.Location = New System.Drawing.Point(95, 54)
        Me.txt_int_kat.Name = "txt_int_kat"
        Me.txt_int_kat.Size = New System.Drawing.Size(100, 20)
        Me.txt_int_kat.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(43, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Kat No:"
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(139, 413)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 42
        '
        'txt_nva_ad
        '
        Me.txt_nva_ad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_ad.Location = New System.Drawing.Point(269, 8)
        Me.txt_nva_ad.Name = "txt_nva_ad"
        Me.txt_nva_ad.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_ad.TabIndex = 24
        '
        'txt_nva_telefon
        '
        Me.txt_nva_telefon.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_telefon.Location = New System.Drawing.Point(269, 60)
        Me.txt_nva_telefon.Name = "txt_nva_telefon"
        Me.txt_nva_telefon.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_telefon.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(218, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Telefon:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(241, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Ad:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(37, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Daire No:"
        '
        'txt_nva_daireno
        '
        Me.txt_nva_daireno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_daireno.Location = New System.Drawing.Point(95, 31)
        Me.txt_nva_daireno.Name = "txt_nva_daireno"
        Me.txt_nva_daireno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_daireno.TabIndex = 3
        '
        'txt_nva_blokno
        '
        Me.txt_nva_blokno.AcceptsReturn = True
        Me.txt_nva_blokno.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_blokno.Location = New System.Drawing.Point(95, 5)
        Me.txt_nva_blokno.Multiline = True
        Me.txt_nva_blokno.Name = "txt_nva_blokno"
        Me.txt_nva_blokno.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_blokno.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(41, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Blok No:"
        '
        'pnl_tbl_daire
        '
        Me.pnl_tbl_daire.BackColor = System.Drawing.Color.AliceBlue
        Me.pnl_tbl_daire.Controls.Add(Me.txt_nva_soyad)
        Me.pnl_tbl_daire.Controls.Add(Me.Label4)
        Me.pnl_tbl_daire.Controls.Add(Me.txt_int_kat)
        Me.pnl_tbl_daire.Controls.Add(Me.Label2)
        Me.pnl_tbl_daire.Controls.Add(Me.txt_nva_ad)
        Me.pnl_tbl_daire.Controls.Add(Me.txt_nva_telefon)
        Me.pnl_tbl_daire.Controls.Add(Me.Label6)
        Me.pnl_tbl_daire.Controls.Add(Me.Label3)
        Me.pnl_tbl_daire.Controls.Add(Me.Label5)
        Me.pnl_tbl_daire.Controls.Add(Me.txt_nva_daireno)
        Me.pnl_tbl_daire.Controls.Add(Me.txt_nva_blokno)
        Me.pnl_tbl_daire.Controls.Add(Me.Label1)
        Me.pnl_tbl_daire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.pnl_tbl_daire.Location = New System.Drawing.Point(1, 1)
        Me.pnl_tbl_daire.Name = "pnl_tbl_daire"
        Me.pnl_tbl_daire.Size = New System.Drawing.Size(775, 189)
        Me.pnl_tbl_daire.TabIndex = 38
        '
        'txt_nva_soyad
        '
        Me.txt_nva_soyad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_soyad.Location = New System.Drawing.Point(269, 34)
        Me.txt_nva_soyad.Name = "txt_nva_soyad"
        Me.txt_nva_soyad.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_soyad.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(225, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Soyad:"
        '
        'frmdaire
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.txt_int_daire_id)
        Me.Controls.Add(Me.dgv_tbl_uye)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.pnl_tbl_daire)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmdaire"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daire Kayıt"
        CType(Me.dgv_tbl_uye, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        Me.pnl_tbl_daire.ResumeLayout(False)
        Me.pnl_tbl_daire.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtara As System.Windows.Forms.TextBox
    Friend WithEvents btnyeni As System.Windows.Forms.Button
    Friend WithEvents btnkaydet As System.Windows.Forms.Button
    Friend WithEvents txt_int_daire_id As System.Windows.Forms.Label
    Friend WithEvents dgv_tbl_uye As System.Windows.Forms.DataGridView
    Friend WithEvents btnsil As System.Windows.Forms.Button
    Friend WithEvents grbislem As System.Windows.Forms.GroupBox
    Friend WithEvents btnguncelle As System.Windows.Forms.Button
    Friend WithEvents btnara As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txt_int_kat As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbluyari As System.Windows.Forms.Label
    Friend WithEvents txt_nva_ad As System.Windows.Forms.TextBox
    Friend WithEvents txt_nva_telefon As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txt_nva_daireno As System.Windows.Forms.TextBox
    Friend WithEvents txt_nva_blokno As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pnl_tbl_daire As System.Windows.Forms.Panel
    Friend WithEvents txt_nva_soyad As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents daire_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blokno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents daireno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soyad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents telefon As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
