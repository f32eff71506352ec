Imports System.Data.SqlClient
Imports System.Management
Imports FastReport
Imports FastReport.Data
Imports System.Security.Cryptography

Public Class frmgiris
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim dr, dr2 As DataRow
    Dim vtb As New veritabani
    Dim dt, dt2 As DataTable
    Dim uyari, sql, sr As String

    'Enter Tuşuna bastığınızda bir alttaki nesneye gitmek için kullanılıyor
    Private Sub txt_nva_kod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_kod.KeyPress
        vtb.altagecir(txt_nva_sifre, e)
    End Sub
    Private Sub txt_nva_sifre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_sifre.KeyPress
        vtb.altagecir(btngiris, e)

    End Sub
    ''' <summary>
    ''' Reads the processor ID through WMI, then looks up tbl_lisans for a row holding both the
    ''' typed licence code and that ID. A match shows the "already taken" text; otherwise the
    ''' licence row is bound to this machine and read back to confirm it.
    ''' </summary>
    Private Sub btnlisansla_Click(sender As Object, e As EventArgs) Handles btnlisansla.Click
        Dim cpuno As String = ""
        Dim search As New ManagementObjectSearcher("Select * FROM WIN32_Processor")
        Dim info As ManagementObjectCollection = search.Get
        ' With several processors, cpuno ends as the last one's ID; with none it stays an empty
        ' string.
        For Each dt As ManagementObject In info
            cpuno = dt("ProcessorId").ToString
        Next
        txtcpuno.Text = cpuno
        lbluyari.Text = ""
        ' Single quotes are doubled so a quote typed into the licence box stays part of the
        ' literal value.
        sql = "select * from tbl_lisans where lisans='" & txtlisansno.Text.Replace("'", "''") & "' and cpuno='" & txtcpuno.Text.Replace("'", "''") & "'"
        dt = vtb.oku_tabloya1(sql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                If txtlisansno.Text = dr("lisans") And txtcpuno.Text = dr("cpuno") Then
                    lbllisansuyari.Text = "Bu Lisans kodu alınmış"
                Else
                    Dim cmd As New SqlCommand
                    cmd.Connection = vtb.bag1()
                    ' The update matches on the licence code alone, so any processor ID stored for
                    ' that licence is overwritten and durum is set to "E".
                    cmd.CommandText = "UPDATE  tbl_lisans SET cpuno=@cpuno,durum=@durum where lisans=@lisans"
                    cmd.Parameters.Add("@cpuno", SqlDbType.NVarChar).Value = txtcpuno.Text
                    cmd.Parameters.Add("@durum", SqlDbType.NVarChar).Value = "E"
                    cmd.Parameters.Add("@lisans", SqlDbType.NVarChar).Value = txtlisansno.Text
                    cmd.Connection.Open()
                    cmd.ExecuteNonQuery()

                    cmd.Connection.Close()
                    ' Reading the table again checks that the update landed before the label is
                    ' set to "lisanslı".
                    sql = "select * from tbl_lisans where lisans='" & txtlisansno.Text.Replace("'", "''") & "' and cpuno='" & txtcpuno.Text.Replace("'", "''") & "'"
                    dt2 = vtb.oku_tabloya1(sql)
                    If dt2.Rows.Count > 0 Then
                        dr2 = dt2.Rows(0)
                        For Each dr2 In dt.Rows
                            If txtlisansno.Text = dr2("lisans") And txtcpuno.Text = dr2("cpuno") Then
                                lbllisansuyari.Text = "lisanslı"
                            End If

                        Next
                    End If
                End If

            Next
        Else
            ' No row held this licence for this processor, so the licence row is pointed at this
            ' machine. If no row has that licence code, nothing is updated, the re-read finds
            ' nothing and the label keeps its text.
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.bag1()
            cmd.CommandText = "UPDATE  tbl_lisans SET cpuno=@cpuno,durum=@durum where lisans=@lisans"
            cmd.Parameters.Add("@cpuno", SqlDbType.NVarChar).Value = txtcpuno.Text
            cmd.Parameters.Add("@durum", SqlDbType.NVarChar).Value = "E"
            cmd.Parameters.Add("@lisans", SqlDbType.NVarChar).Value = txtlisansno.Text
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()

            cmd.Connection.Close()
            sql = "select * from tbl_lisans where lisans='" & txtlisansno.Text.Replace("'", "''") & "' and cpuno='" & txtcpuno.Text.Replace("'", "''") & "'"
            dt2 = vtb.oku_tabloya1(sql)
            ' The label changes only when the re-read row carries both the licence code and this
            ' processor ID.
            If dt2.Rows.Count > 0 Then
                dr2 = dt2.Rows(0)
                For Each dr2 In dt2.Rows
                    If txtlisansno.Text = dr2("lisans") And txtcpuno.Text = dr2("cpuno") Then
                        lbllisansuyari.Text = "lisanslı"
                    End If

                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a SQL Server connection string from the four server boxes and only opens it. The
    ''' Using block disposes the connection at once, and any failure is shown with its message
    ''' instead of being thrown.
    ''' </summary>
    Private Sub btntest_Click(sender As Object, e As EventArgs) Handles btntest.Click
        Try
            Dim connStr As String =
                $"Server={txtserver.Text};Database={txtdatabase.Text};User Id={txtuser.Text};Password={txtpassword.Text};"

            Using conn As New SqlClient.SqlConnection(connStr)
                conn.Open()
                MessageBox.Show("Bağlantı başarılı ✅")
            End Using
        Catch ex As Exception
            MessageBox.Show("Bağlantı hatası ❌" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The server group starts hidden. The server name comes from the saved settings, with a fixed
    ''' default when none is stored. The licence controls are hidden and the demo notice is shown.
    ''' </summary>
    Private Sub frmgiris_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        grpserver.Visible = False
        txtserver.Text = My.Settings.ServerName
        If String.IsNullOrEmpty(txtserver.Text) Then
            txtserver.Text = "203.0.113.27"

        End If
        txtdatabase.Text = "plates"
        txtuser.Text = "privaza"
        txtpassword.Text = "YOUR_DB_PASSWORD"

        txt_nva_sifre.PasswordChar = "*"
        txtlisansno.Visible = False
        btnlisansla.Visible = False
        lbllisansno.Visible = False
        lbllisansuyari.Text = "Demo Programı Kullanıyorsunuz Satın Almak için irtibata geçiniz"

    End Sub

    ''' <summary>
    ''' Login first proves that the typed server details work. Only then does it store them, enforce
    ''' the demo row limits and check the user's code and password.
    ''' </summary>
    Private Sub btngiris_Click(sender As Object, e As EventArgs) Handles btngiris.Click
        Dim server As String = txtserver.Text
        Dim db As String = txtdatabase.Text
        Dim user As String = txtuser.Text
        Dim pass As String = txtpassword.Text
        Dim connStr As String =
            $"Server={server};Database={db};User Id={user};Password={pass};"

        Dim baglantiBasarili As Boolean = False

        Try
            Using conn As New SqlClient.SqlConnection(connStr)
                conn.Open()
                baglantiBasarili = True
            End Using
        Catch ex As Exception
            baglantiBasarili = False
            MessageBox.Show("Bağlantı başarısız ❌" & vbCrLf & ex.Message)
        End Try

        ' The settings are written only after a successful open, so a failed attempt never
        ' overwrites the last working values.
        If baglantiBasarili Then
            ' ✔ Bağlantı başarılı — Şimdi INI / Setting kaydet:
            My.Settings.ServerName = server
            My.Settings.DatabaseName = db
            My.Settings.DbUser = user
            My.Settings.DbPassword = pass
            My.Settings.Save()
            ' Demo limit: more than 200 rows in either table closes this form and the main form.
            ' Close does not leave this handler, so the checks below still run.
            If vtb.oku_tabloya("select * from hrk_aidat").Rows.Count > 200 Then
                MessageBox.Show("Programın Demo Sürümünü Kullanıyorsunuz Orjinal Programı Satın almak için irtibata geçiniz 05000000000")
                Me.Close()
                frmapartman.Close()
            End If
            If vtb.oku_tabloya("select * from hrk_gelirgider").Rows.Count > 200 Then
                MessageBox.Show("Programın Demo Sürümünü Kullanıyorsunuz Orjinal Programı Satın almak için irtibata geçiniz 05000000000")
                Me.Close()
                frmapartman.Close()
            End If

            ' Quotes are doubled as in the licence query. A row must match both the user code and
            ' the password.
            sql = "select * from tbl_kullaniciaidat where kullanicikod='" & txt_nva_kod.Text.Replace("'", "''") & "' and kullanicisifre='" & txt_nva_sifre.Text.Replace("'", "''") & "'"
            dt = vtb.oku_tabloya(sql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                For Each dr In dt.Rows
                    ' On a match the login form is hidden rather than closed, and the main form is
                    ' shown. Only kullaniciyetki_id 1 makes the user-management menu item visible.
                    If txt_nva_kod.Text = dr("kullanicikod") And txt_nva_sifre.Text = dr("kullanicisifre") Then
                        Me.Hide()
                        frmapartman.Show()
                        frmapartman.Show()
                        If dr("kullaniciyetki_id") = 1 Then
                            frmapartman.KullanıcıToolStripMenuItem.Visible = True
                        End If
                    End If
                Next
            Else

                ' No row matched the code and password pair.
                lbluyari.Text = "Bilgileri kontrol ediniz!"
            End If

        End If

    End Sub
End Class
