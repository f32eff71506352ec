<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgiris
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmgiris))
        Me.btntest = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtpassword = New System.Windows.Forms.TextBox()
        Me.txtuser = New System.Windows.Forms.TextBox()
        Me.txtserver = New System.Windows.Forms.TextBox()
        Me.grpserver = New System.Windows.Forms.GroupBox()
        Me.txtdatabase = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbllisansuyari = New System.Windows.Forms.Label()
        Me.txtcpuno = New System.Windows.Forms.TextBox()
        Me.btnlisansla = New System.Windows.Forms.Button()
        Me.lbllisansno = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtlisansno = New System.Windows.Forms.TextBox()
        Me.lbluyari = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btngiris = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nva_sifre = New System.Windows.Forms.TextBox()
        Me.txt_nva_kod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl_tbl_kullanici = New System.Windows.Forms.Panel()
        Me.grpserver.SuspendLayout()
        Me.pnl_tbl_kullanici.SuspendLayout()
        Me.SuspendLayout()
        '
        'btntest
        '
        Me.btntest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btntest.ForeColor = System.Drawing.Color.Red
        Me.btntest.Location = New System.Drawing.Point(117, 113)
        Me.btntest.Name = "btntest"
        Me.btntest.Size = New System.Drawing.Size(71, 29)
        Me.btntest.TabIndex = 61
        Me.btntest.Text = "Test et"
        Me.btntest.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(56, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "Şifre:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(37, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Kullanıcı:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Database Adı:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "Server Adı:"
        '
        'txtpassword
        '
        Me.txtpassword.AcceptsReturn = True
        Me.txtpassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtpassword.Location = New System.Drawing.Point(88, 87)
        Me.txtpassword.Multiline = False
        Me.txtpassword.Name = "txtpassword"
        Me.txtpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpassword.Size = New System.Drawing.Size(100, 20)
        Me.txtpassword.TabIndex = 56
        '
        'txtuser
        '
        Me.txtuser.AcceptsReturn = True
        Me.txtuser.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtuser.Location = New System.Drawing.Point(88, 61)
        Me.txtuser.Multiline = True
        Me.txtuser.Name = "txtuser"
        Me.txtuser.Size = New System.Drawing.Size(100, 20)
        Me.txtuser.TabIndex = 55
        '
        'txtserver
        '
        Me.txtserver.AcceptsReturn = True
        Me.txtserver.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtserver.Location = New System.Drawing.Point(88, 9)
        Me.txtserver.Multiline = True
        Me.txtserver.Name = "txtserver"
        Me.txtserver.Size = New System.Drawing.Size(100, 20)
        Me.txtserver.TabIndex = 53
        '
        'grpserver
        '
        Me.grpserver.Controls.Add(Me.btntest)
        Me.grpserver.Controls.Add(Me.Label9)
        Me.grpserver.Controls.Add(Me.Label8)
        Me.grpserver.Controls.Add(Me.Label7)
        Me.grpserver.Controls.Add(Me.Label6)
        Me.grpserver.Controls.Add(Me.txtpassword)
        Me.grpserver.Controls.Add(Me.txtuser)
        Me.grpserver.Controls.Add(Me.txtdatabase)
        Me.grpserver.Controls.Add(Me.txtserver)
        Me.grpserver.Location = New System.Drawing.Point(9, 259)
        Me.grpserver.Name = "grpserver"
        Me.grpserver.Size = New System.Drawing.Size(200, 150)
        Me.grpserver.TabIndex = 58
        Me.grpserver.TabStop = False
        '
        'txtdatabase
        '
        Me.txtdatabase.AcceptsReturn = True
        Me.txtdatabase.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtdatabase.Location = New System.Drawing.Point(88, 35)
        Me.txtdatabase.Multiline = True
        Me.txtdatabase.Name = "txtdatabase"
        Me.txtdatabase.Size = New System.Drawing.Size(100, 20)
        Me.txtdatabase.TabIndex = 54
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label5.Location = New System.Drawing.Point(213, 451)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Web Sitesi:ornekyazilim.example"
        '
        'lbllisansuyari
        '
        Me.lbllisansuyari.AutoSize = True
        Me.lbllisansuyari.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbllisansuyari.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbllisansuyari.Location = New System.Drawing.Point(13, 3)
        Me.lbllisansuyari.Name = "lbllisansuyari"
        Me.lbllisansuyari.Size = New System.Drawing.Size(57, 13)
        Me.lbllisansuyari.TabIndex = 56
        Me.lbllisansuyari.Text = "Lisanssız"
        '
        'txtcpuno
        '
        Me.txtcpuno.Location = New System.Drawing.Point(11, 20)
        Me.txtcpuno.Name = "txtcpuno"
        Me.txtcpuno.Size = New System.Drawing.Size(100, 20)
        Me.txtcpuno.TabIndex = 55
        Me.txtcpuno.UseSystemPasswordChar = True
        Me.txtcpuno.Visible = False
        '
        'btnlisansla
        '
        Me.btnlisansla.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnlisansla.Location = New System.Drawing.Point(237, 135)
        Me.btnlisansla.Name = "btnlisansla"
        Me.btnlisansla.Size = New System.Drawing.Size(68, 21)
        Me.btnlisansla.TabIndex = 42
        Me.btnlisansla.Text = "Lisansla"
        Me.btnlisansla.UseVisualStyleBackColor = True
        '
        'lbllisansno
        '
        Me.lbllisansno.AutoSize = True
        Me.lbllisansno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbllisansno.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.lbllisansno.Location = New System.Drawing.Point(62, 118)
        Me.lbllisansno.Name = "lbllisansno"
        Me.lbllisansno.Size = New System.Drawing.Size(62, 13)
        Me.lbllisansno.TabIndex = 41
        Me.lbllisansno.Text = "Lisans No:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label4.Location = New System.Drawing.Point(65, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 40
        '
        'txtlisansno
        '
        Me.txtlisansno.Location = New System.Drawing.Point(63, 135)
        Me.txtlisansno.Name = "txtlisansno"
        Me.txtlisansno.Size = New System.Drawing.Size(171, 20)
        Me.txtlisansno.TabIndex = 40
        '
        'lbluyari
        '
        Me.lbluyari.AutoSize = True
        Me.lbluyari.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.lbluyari.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbluyari.Location = New System.Drawing.Point(66, 132)
        Me.lbluyari.Name = "lbluyari"
        Me.lbluyari.Size = New System.Drawing.Size(0, 13)
        Me.lbluyari.TabIndex = 35
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label3.Location = New System.Drawing.Point(58, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 39
        Me.Label3.Text = "Demo Kullanıcı:1 Şifre:1"
        '
        'btngiris
        '
        Me.btngiris.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btngiris.Image = CType(resources.GetObject("btngiris.Image"), System.Drawing.Image)
        Me.btngiris.Location = New System.Drawing.Point(211, 58)
        Me.btngiris.Name = "btngiris"
        Me.btngiris.Size = New System.Drawing.Size(72, 27)
        Me.btngiris.TabIndex = 38
        Me.btngiris.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label2.Location = New System.Drawing.Point(172, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Şifre:"
        '
        'txt_nva_sifre
        '
        Me.txt_nva_sifre.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_sifre.Location = New System.Drawing.Point(211, 32)
        Me.txt_nva_sifre.Name = "txt_nva_sifre"
        Me.txt_nva_sifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_nva_sifre.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_sifre.TabIndex = 19
        '
        'txt_nva_kod
        '
        Me.txt_nva_kod.AcceptsReturn = True
        Me.txt_nva_kod.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_nva_kod.Location = New System.Drawing.Point(211, 6)
        Me.txt_nva_kod.Multiline = True
        Me.txt_nva_kod.Name = "txt_nva_kod"
        Me.txt_nva_kod.Size = New System.Drawing.Size(100, 20)
        Me.txt_nva_kod.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(121, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kullanıcı Kodu:"
        '
        'pnl_tbl_kullanici
        '
        Me.pnl_tbl_kullanici.BackColor = System.Drawing.Color.White
        Me.pnl_tbl_kullanici.Controls.Add(Me.btnlisansla)
        Me.pnl_tbl_kullanici.Controls.Add(Me.lbllisansno)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label4)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txtlisansno)
        Me.pnl_tbl_kullanici.Controls.Add(Me.lbluyari)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label3)
        Me.pnl_tbl_kullanici.Controls.Add(Me.btngiris)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label2)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_sifre)
        Me.pnl_tbl_kullanici.Controls.Add(Me.txt_nva_kod)
        Me.pnl_tbl_kullanici.Controls.Add(Me.Label1)
        Me.pnl_tbl_kullanici.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.pnl_tbl_kullanici.Location = New System.Drawing.Point(211, 259)
        Me.pnl_tbl_kullanici.Name = "pnl_tbl_kullanici"
        Me.pnl_tbl_kullanici.Size = New System.Drawing.Size(329, 189)
        Me.pnl_tbl_kullanici.TabIndex = 54
        '
        'frmgiris
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(725, 508)
        Me.Controls.Add(Me.grpserver)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbllisansuyari)
        Me.Controls.Add(Me.txtcpuno)
        Me.Controls.Add(Me.pnl_tbl_kullanici)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmgiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Apartman Aidat Kullanıcı Giriş"
        Me.grpserver.ResumeLayout(False)
        Me.grpserver.PerformLayout()
        Me.pnl_tbl_kullanici.ResumeLayout(False)
        Me.pnl_tbl_kullanici.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btntest As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents txtpassword As TextBox
    Friend WithEvents txtuser As TextBox
    Friend WithEvents txtserver As TextBox
    Friend WithEvents grpserver As GroupBox
    Friend WithEvents txtdatabase As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents lbllisansuyari As Label
    Friend WithEvents txtcpuno As TextBox
    Friend WithEvents btnlisansla As Button
    Friend WithEvents lbllisansno As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtlisansno As TextBox
    Friend WithEvents lbluyari As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btngiris As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_nva_sifre As TextBox
    Friend WithEvents txt_nva_kod As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents pnl_tbl_kullanici As Panel
End Class
