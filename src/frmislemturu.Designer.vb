<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmislemturu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmislemturu))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.pnl_tbl_kasahareket = New System.Windows.Forms.Panel()
        Me.txt_nva_islemturu = New System.Windows.Forms.TextBox()
        Me.txt_int_islemturu_id = New System.Windows.Forms.TextBox()
        Me.dgv_tbl_kasaislem = New System.Windows.Forms.DataGridView()
        Me.islemturu_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.islemturu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbislem = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtara = New System.Windows.Forms.TextBox()
        Me.btnguncelle = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.btnsil = New System.Windows.Forms.Button()
        Me.btnyeni = New System.Windows.Forms.Button()
        Me.btnkaydet = New System.Windows.Forms.Button()
        Me.pnl_tbl_kasahareket.SuspendLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbislem.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "İşlem Türü:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(222, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "islemturu_id:"
        Me.Label8.Visible = False
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Location = New System.Drawing.Point(70, 173)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 168
        '
        'pnl_tbl_kasahareket
        '
        Me.pnl_tbl_kasahareket.Controls.Add(Me.txt_nva_islemturu)
        Me.pnl_tbl_kasahareket.Controls.Add(Me.Label3)
        Me.pnl_tbl_kasahareket.Controls.Add(Me.Label8)
        Me.pnl_tbl_kasahareket.Controls.Add(Me.txt_int_islemturu_id)
        Me.pnl_tbl_kasahareket.Location = New System.Drawing.Point(3, 3)
        Me.pnl_tbl_kasahareket.Name = "pnl_tbl_kasahareket"
        Me.pnl_tbl_kasahareket.Size = New System.Drawing.Size(489, 72)
        Me.pnl_tbl_kasahareket.TabIndex = 169
        '
        'txt_nva_islemturu
        '
        Me.txt_nva_islemturu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_islemturu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txt_nva_islemturu.Location = New System.Drawing.Point(70, 23)
        Me.txt_nva_islemturu.Name = "txt_nva_islemturu"
        Me.txt_nva_islemturu.Size = New System.Drawing.Size(99, 20)
        Me.txt_nva_islemturu.TabIndex = 148
        '
        'txt_int_islemturu_id
        '
        Me.txt_int_islemturu_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_int_islemturu_id.Location = New System.Drawing.Point(288, 49)
        Me.txt_int_islemturu_id.Name = "txt_int_islemturu_id"
        Me.txt_int_islemturu_id.ReadOnly = True
        Me.txt_int_islemturu_id.Size = New System.Drawing.Size(100, 20)
        Me.txt_int_islemturu_id.TabIndex = 132
        Me.txt_int_islemturu_id.Visible = False
        '
        'dgv_tbl_kasaislem
        '
        Me.dgv_tbl_kasaislem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_kasaislem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_kasaislem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_kasaislem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_kasaislem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.islemturu_id, Me.islemturu})
        Me.dgv_tbl_kasaislem.Location = New System.Drawing.Point(3, 135)
        Me.dgv_tbl_kasaislem.Name = "dgv_tbl_kasaislem"
        Me.dgv_tbl_kasaislem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_kasaislem.Size = New System.Drawing.Size(489, 179)
        Me.dgv_tbl_kasaislem.TabIndex = 173
        '
        'islemturu_id
        '
        Me.islemturu_id.DataPropertyName = "islemturu_id"
        Me.islemturu_id.HeaderText = "islemturu_id"
        Me.islemturu_id.Name = "islemturu_id"
        Me.islemturu_id.Visible = False
        '
        'islemturu
        '
        Me.islemturu.DataPropertyName = "islemturu"
        Me.islemturu.HeaderText = "İşlem Türü"
        Me.islemturu.Name = "islemturu"
        '
        'grbislem
        '
        Me.grbislem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.grbislem.Controls.Add(Me.btnguncelle)
        Me.grbislem.Controls.Add(Me.btnara)
        Me.grbislem.Controls.Add(Me.btnsil)
        Me.grbislem.Controls.Add(Me.btnyeni)
        Me.grbislem.Controls.Add(Me.btnkaydet)
        Me.grbislem.Controls.Add(Me.Label24)
        Me.grbislem.Controls.Add(Me.txtara)
        Me.grbislem.Location = New System.Drawing.Point(3, 82)
        Me.grbislem.Name = "grbislem"
        Me.grbislem.Size = New System.Drawing.Size(489, 47)
        Me.grbislem.TabIndex = 174
        Me.grbislem.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label24.Location = New System.Drawing.Point(211, 21)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(74, 13)
        Me.Label24.TabIndex = 129
        Me.Label24.Text = "Arama Degeri:"
        '
        'txtara
        '
        Me.txtara.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtara.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtara.Location = New System.Drawing.Point(288, 18)
        Me.txtara.Name = "txtara"
        Me.txtara.Size = New System.Drawing.Size(158, 20)
        Me.txtara.TabIndex = 128
        '
        'btnguncelle
        '
        Me.btnguncelle.Image = CType(resources.GetObject("btnguncelle.Image"), System.Drawing.Image)
        Me.btnguncelle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnguncelle.Location = New System.Drawing.Point(118, 12)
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
        Me.btnara.Location = New System.Drawing.Point(236, 12)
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
        Me.btnsil.Location = New System.Drawing.Point(193, 12)
        Me.btnsil.Name = "btnsil"
        Me.btnsil.Size = New System.Drawing.Size(44, 30)
        Me.btnsil.TabIndex = 133
        Me.btnsil.Text = "Sil"
        Me.btnsil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsil.UseVisualStyleBackColor = True
        '
        'btnyeni
        '
        Me.btnyeni.Image = CType(resources.GetObject("btnyeni.Image"), System.Drawing.Image)
        Me.btnyeni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnyeni.Location = New System.Drawing.Point(4, 13)
        Me.btnyeni.Name = "btnyeni"
        Me.btnyeni.Size = New System.Drawing.Size(50, 30)
        Me.btnyeni.TabIndex = 131
        Me.btnyeni.Text = "Yeni"
        Me.btnyeni.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnyeni.UseVisualStyleBackColor = True
        '
        'btnkaydet
        '
        Me.btnkaydet.Image = CType(resources.GetObject("btnkaydet.Image"), System.Drawing.Image)
        Me.btnkaydet.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnkaydet.Location = New System.Drawing.Point(54, 13)
        Me.btnkaydet.Name = "btnkaydet"
        Me.btnkaydet.Size = New System.Drawing.Size(61, 30)
        Me.btnkaydet.TabIndex = 132
        Me.btnkaydet.Text = "Kaydet"
        Me.btnkaydet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnkaydet.UseVisualStyleBackColor = True
        '
        'frmislemturu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(502, 320)
        Me.Controls.Add(Me.grbislem)
        Me.Controls.Add(Me.lbluyari)
        Me.Controls.Add(Me.pnl_tbl_kasahareket)
        Me.Controls.Add(Me.dgv_tbl_kasaislem)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmislemturu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İşlem Türü"
        Me.pnl_tbl_kasahareket.ResumeLayout(False)
        Me.pnl_tbl_kasahareket.PerformLayout()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbislem.ResumeLayout(False)
        Me.grbislem.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lbluyari As Label
    Friend WithEvents pnl_tbl_kasahareket As Panel
    Friend WithEvents txt_int_islemturu_id As TextBox
    Friend WithEvents dgv_tbl_kasaislem As DataGridView
    Friend WithEvents islemturu_id As DataGridViewTextBoxColumn
    Friend WithEvents islemturu As DataGridViewTextBoxColumn
    Friend WithEvents grbislem As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtara As TextBox
    Friend WithEvents txt_nva_islemturu As TextBox
    Friend WithEvents btnguncelle As Button
    Friend WithEvents btnara As Button
    Friend WithEvents btnsil As Button
    Friend WithEvents btnyeni As Button
    Friend WithEvents btnkaydet As Button
End Class
