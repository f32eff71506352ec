<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpodeme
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpodeme))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnara = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ddl_int_yil_id = New System.Windows.Forms.ComboBox()
        Me.ddl_int_ay_id = New System.Windows.Forms.ComboBox()
        Me.dgv_tbl_kasaislem = New System.Windows.Forms.DataGridView()
        Me.Daire_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.yil_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ay_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.blokno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Daireno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.kat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.soyad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(290, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 30)
        Me.Button1.TabIndex = 294
        Me.Button1.Text = "Temizle"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnara
        '
        Me.btnara.Image = CType(resources.GetObject("btnara.Image"), System.Drawing.Image)
        Me.btnara.Location = New System.Drawing.Point(254, 7)
        Me.btnara.Name = "btnara"
        Me.btnara.Size = New System.Drawing.Size(30, 25)
        Me.btnara.TabIndex = 293
        Me.btnara.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 285
        Me.Label3.Text = "Ay:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 292
        Me.Label6.Text = "Yıl:"
        '
        'ddl_int_yil_id
        '
        Me.ddl_int_yil_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_yil_id.FormattingEnabled = True
        Me.ddl_int_yil_id.Location = New System.Drawing.Point(38, 7)
        Me.ddl_int_yil_id.Name = "ddl_int_yil_id"
        Me.ddl_int_yil_id.Size = New System.Drawing.Size(70, 21)
        Me.ddl_int_yil_id.TabIndex = 291
        '
        'ddl_int_ay_id
        '
        Me.ddl_int_ay_id.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ddl_int_ay_id.FormattingEnabled = True
        Me.ddl_int_ay_id.Location = New System.Drawing.Point(142, 8)
        Me.ddl_int_ay_id.Name = "ddl_int_ay_id"
        Me.ddl_int_ay_id.Size = New System.Drawing.Size(106, 21)
        Me.ddl_int_ay_id.TabIndex = 284
        '
        'dgv_tbl_kasaislem
        '
        Me.dgv_tbl_kasaislem.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv_tbl_kasaislem.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgv_tbl_kasaislem.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv_tbl_kasaislem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_tbl_kasaislem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Daire_id, Me.yil_id, Me.ay_id, Me.blokno, Me.Daireno, Me.kat, Me.ad, Me.soyad, Me.telefon})
        Me.dgv_tbl_kasaislem.Location = New System.Drawing.Point(2, 38)
        Me.dgv_tbl_kasaislem.Name = "dgv_tbl_kasaislem"
        Me.dgv_tbl_kasaislem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_tbl_kasaislem.Size = New System.Drawing.Size(1244, 349)
        Me.dgv_tbl_kasaislem.TabIndex = 277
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
        'telefon
        '
        Me.telefon.DataPropertyName = "telefon"
        Me.telefon.HeaderText = "Telefon"
        Me.telefon.Name = "telefon"
        '
        'rpodeme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1257, 397)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnara)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ddl_int_yil_id)
        Me.Controls.Add(Me.ddl_int_ay_id)
        Me.Controls.Add(Me.dgv_tbl_kasaislem)
        Me.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rpodeme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ödemeyenler Listesi"
        CType(Me.dgv_tbl_kasaislem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnara As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ddl_int_yil_id As System.Windows.Forms.ComboBox
    Friend WithEvents ddl_int_ay_id As System.Windows.Forms.ComboBox
    Friend WithEvents dgv_tbl_kasaislem As System.Windows.Forms.DataGridView
    Friend WithEvents Daire_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents yil_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ay_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents blokno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Daireno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents soyad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents telefon As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
