' Opens SQL Server connections and runs SQL text through them for the forms. Each oku_tabloya
' overload builds a SqlDataAdapter on a connection from bag, opens it itself and closes it in
' Finally, so a failed query still releases it. islem does the same for non-queries. altagecir and
' tarihduzelt are small helpers acting on form controls.
Imports System.Data.SqlClient
Public Class veritabani

    Public Function bag() As SqlConnection

        ' The settings are joined without any check, so empty values only show up when the
        ' connection is opened. GetConnection checks them first instead.
        Dim com As String = "Server=" & My.Settings.ServerName & ";Database=" & My.Settings.DatabaseName & ";User Id=" & My.Settings.DbUser & ";Password=" & My.Settings.DbPassword & ";"

        Return New SqlConnection(com)
    End Function

    ''' <summary>
    ''' Ayarlardan okuyan veritabanı bağlantısı oluşturur.
    ''' </summary>
    ''' <returns>Yapılandırılmış SqlConnection nesnesi</returns>
    Public Function GetConnection() As SqlConnection
        Dim s = My.Settings
        ' If any one of the four settings is null or empty, the method stops here before a
        ' connection string is built.
        If String.IsNullOrEmpty(s.ServerName) OrElse
           String.IsNullOrEmpty(s.DatabaseName) OrElse
           String.IsNullOrEmpty(s.DbUser) OrElse
           String.IsNullOrEmpty(s.DbPassword) Then
            Throw New Exception("Veritabanı ayarları boş! Lütfen bağlantı bilgilerini girin.")
        End If

        Dim com As String = String.Format("Server={0};Database={1};User Id={2};Password={3};", s.ServerName, s.DatabaseName, s.DbUser, s.DbPassword)
        Return New SqlConnection(com)
    End Function
    Public Function bag1() As SqlConnection
        Dim com As String
        com = "server=203.0.113.10;database=onmuhasebe;uid=<DB_USER>;pwd=<DB_PASSWORD>"
        Dim cnn = New Data.SqlClient.SqlConnection(com)
        Return cnn
    End Function


    Public Function oku_tabloya(ByVal komut As String) As DataTable
        Dim dt As New DataTable()
        Dim baglanti As SqlConnection = bag()
        Dim da As New SqlDataAdapter(komut, baglanti)
        ' Opening the connection before Fill keeps it open for the whole call. Fill on its own
        ' would open and close it itself.
        baglanti.Open()
        Try
            da.Fill(dt)
        Finally
            baglanti.Close()
        End Try
        Return dt
    End Function
    Public Function oku_tabloya(ByVal komut As String, ByVal parametreler As SqlParameter()) As DataTable
        Dim dt As New DataTable()
        Dim baglanti As SqlConnection = bag()
        Dim da As New SqlDataAdapter(komut, baglanti)
        ' Parameter names must match the @ placeholders in komut. rpodeme adds only the parameters
        ' its criteria use.
        da.SelectCommand.Parameters.AddRange(parametreler)
        baglanti.Open()
        Try
            da.Fill(dt)
        Finally
            baglanti.Close()
        End Try
        Return dt
    End Function
    Public Function oku_tabloya1(ByVal komut As String) As DataTable
        Dim dt As New DataTable()
        Dim baglanti As SqlConnection = bag1()
        Dim da As New SqlDataAdapter(komut, baglanti)
        baglanti.Open()
        da.Fill(dt)
        baglanti.Close()
        Return dt
    End Function


    Public Function islem(ByVal komut As String) As String
        Dim baglanti As SqlConnection = bag()
        baglanti.Open()
        Dim cmd As New SqlCommand(komut, baglanti)
        Try
            cmd.ExecuteNonQuery()
        Finally
            baglanti.Close()
            baglanti.Dispose()
            cmd.Dispose()
        End Try
        ' The return value is the command text that was passed in, not the number of affected
        ' rows.
        Return komut
    End Function

    Public Sub altagecir(cnt As Control, e As KeyPressEventArgs)
        ' Enter types a carriage return; marking it handled stops the character, and focus moves
        ' to cnt.
        If e.KeyChar = ControlChars.Cr Then
            e.Handled = True
            cnt.Focus()
        End If
    End Sub

    Public Sub tarihduzelt(cnt As Control)
        ' A 9-character text gains a leading zero and becomes 10 characters. Any other length is
        ' left unchanged.
        If cnt.Text.Length = 9 Then
            cnt.Text = "0" + cnt.Text
        End If
    End Sub

End Class
