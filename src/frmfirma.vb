' A Windows Forms screen for keeping the tbl_firma company table. It shows all rows in
' CompaniesGrid and fills the text boxes from the row the user clicks. Save, update and delete
' send parameterised SQL through the connection vtb.bag, which is opened and closed around each
' command. After each change, the grid is reloaded with "select * from tbl_firma". The grid's
' current row supplies the firma_id used by update and delete. Errors are caught in each handler
' and shown in lbluyari rather than raised.
Imports System.Data.SqlClient
Public Class frmfirma
    Dim opr1 As New operator1
    ''' <summary>
    ''' The fields dt and sql are reused by most handlers, so each handler overwrites whatever the
    ''' last one left in them.
    ''' </summary>
    Dim ddl_deg As Integer
    Dim dr As DataRow
    Dim dr2 As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim dt2 As DataTable
    Dim sql As String
    ''' <summary>
    ''' Empties every input box and puts focus back on the code box, ready for a new entry.
    ''' </summary>
    Public Sub ClearFields()
        txt_nva_firmakodu.Text = ""
        txt_nva_firmaadi.Text = ""
        txt_nva_yetkiliadisoyadi.Text = ""
        txt_nva_telefon.Text = ""
        txt_nva_email.Text = ""
        txt_nva_adres.Text = ""
        txt_nva_firmakodu.Focus()
    End Sub
    ''' <summary>
    ''' Returns True only when code, name, phone, address and contact name are all non-empty; email
    ''' is optional. On the first empty field it shows a message and leaves with no return value, so
    ''' the result is Nothing, which the callers' If treats as False.
    ''' </summary>
    Public Function verikontrol()
        lbluyari.Text = ""
        Dim kontrol = True
        Dim hata_mesaj = ""
        If txt_nva_firmakodu.Text = "" Then
            MessageBox.Show("Firma Kodu giriniz")
            Exit Function
        End If
        If txt_nva_firmaadi.Text = "" Then
            MessageBox.Show("Firma Adı giriniz")
            Exit Function
        End If
        If txt_nva_telefon.Text = "" Then
            MessageBox.Show("Telefonu giriniz")
            Exit Function
        End If
        If txt_nva_adres.Text = "" Then
            MessageBox.Show("Adresi giriniz")
            Exit Function
        End If
        If txt_nva_yetkiliadisoyadi.Text = "" Then
            MessageBox.Show("Ad Soyadı giriniz")
            Exit Function
        End If
        ' This is reached only after all five checks pass, so the name is non-empty, the condition
        ' holds and True is returned.
        If txt_nva_firmaadi.Text <> "" Or txt_nva_telefon.Text <> "" Or txt_nva_yetkiliadisoyadi.Text <> "" Then
            kontrol = True
            Return kontrol
        End If
    End Function

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Nothing is written unless validation passed; a failed check has already shown its
            ' own message box.
            If verikontrol() Then
                lbluyari.Text = ""
                Dim komutver As New SqlCommand
                komutver.Connection = vtb.bag
                ' Every value goes through a typed NVarChar parameter, so the text box contents
                ' are never spliced into the SQL string.
                komutver.CommandText = "set dateformat dmy insert into tbl_firma(firmakodu,firmaadi,yetkiliadisoyadi,telefon,email,adres) values(@firmakodu,@firmaadi,@yetkiliadisoyadi,@telefon,@email,@adres)"
                komutver.Parameters.Add("@firmakodu", SqlDbType.NVarChar).Value = txt_nva_firmakodu.Text
                komutver.Parameters.Add("@firmaadi", SqlDbType.NVarChar).Value = txt_nva_firmaadi.Text
                komutver.Parameters.Add("@yetkiliadisoyadi", SqlDbType.NVarChar).Value = txt_nva_yetkiliadisoyadi.Text
                komutver.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text
                komutver.Parameters.Add("@email", SqlDbType.NVarChar).Value = txt_nva_email.Text
                komutver.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text
                komutver.Connection.Open()
                komutver.ExecuteNonQuery()
                komutver.Connection.Close()
                ' The grid is reloaded from the table after the insert, so it shows the new row
                ' along with every other row.
                sql = "select * from tbl_firma"
                dt = vtb.oku_tabloya(sql)
                CompaniesGrid.DataSource = dt
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try
            If verikontrol() Then
                lbluyari.Text = ""
                Dim komutver As New SqlCommand
                komutver.Connection = vtb.bag
                ' The row to change comes from the grid's current row, not from the row last
                ' loaded into the boxes. If the user moved the selection after editing, a
                ' different company is overwritten. With no current row, this line throws and the
                ' message lands in lbluyari.
                Dim gelen_id As Integer = CompaniesGrid.CurrentRow.Cells("firma_id").Value
                komutver.CommandText = "set dateformat dmy update tbl_firma set firmakodu=@firmakodu,firmaadi=@firmaadi,yetkiliadisoyadi=@yetkiliadisoyadi,telefon=@telefon,email=@email,adres=@adres where firma_id=@firma_id"
                komutver.Parameters.Add("@firmakodu", SqlDbType.NVarChar).Value = txt_nva_firmakodu.Text
                komutver.Parameters.Add("@firmaadi", SqlDbType.NVarChar).Value = txt_nva_firmaadi.Text
                komutver.Parameters.Add("@yetkiliadisoyadi", SqlDbType.NVarChar).Value = txt_nva_yetkiliadisoyadi.Text
                komutver.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text
                komutver.Parameters.Add("@email", SqlDbType.NVarChar).Value = txt_nva_email.Text
                komutver.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text
                komutver.Parameters.Add("@firma_id", SqlDbType.Int).Value = gelen_id
                komutver.Connection.Open()
                komutver.ExecuteNonQuery()
                komutver.Connection.Close()
                sql = "select * from tbl_firma"
                dt = vtb.oku_tabloya(sql)
                CompaniesGrid.DataSource = dt
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the company in the grid's current row, unless income or expense records refer to it.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            Dim gelen_id As Integer = CompaniesGrid.CurrentRow.Cells("firma_id").Value
            sql = "set dateformat dmy select firma_id from tbl_firma where firma_id=" & gelen_id.ToString & ""
            Dim dt_kontrol As DataTable = vtb.oku_tabloya(sql)
            ' The outcome depends on this lookup in hrk_gelirgider. If any row carries the same
            ' firma_id, the delete is refused with a warning and nothing is removed.
            Dim sql2 = "set dateformat dmy select firma_id from hrk_gelirgider  where firma_id=" & gelen_id.ToString & ""
            dt_kontrol = vtb.oku_tabloya(sql2)
            If dt_kontrol.Rows.Count > 0 Then
                lbluyari.Text = "Firma Gelir Giderde İşlem Görmüş"
                Exit Sub
            End If
            lbluyari.Text = ""
            Dim komutver As New SqlCommand
            komutver.Connection = vtb.bag
            komutver.CommandText = "delete from tbl_firma where firma_id=@firma_id"
            komutver.Parameters.Add("@firma_id", SqlDbType.Int).Value = CompaniesGrid.CurrentRow.Cells("firma_id").Value
            komutver.Connection.Open()
            komutver.ExecuteNonQuery()
            komutver.Connection.Close()
            ' The boxes are cleared so they no longer show a company that has just been removed.
            ClearFields()
            sql = "select * from tbl_firma"
            dt = vtb.oku_tabloya(sql)
            CompaniesGrid.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked company's stored values into the edit boxes by looking it up again by its
    ''' firma_id.
    ''' </summary>
    Private Sub CompaniesGrid_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles CompaniesGrid.CellClick
        Dim sql As String
        Dim gelen_id As Integer
        Try
            ' A blank id cell (Nothing or DBNull), as on the grid's empty new-row line, is skipped
            ' so the boxes keep their contents.
            If (CompaniesGrid.CurrentRow.Cells("firma_id").Value Is Nothing Or IsDBNull(CompaniesGrid.CurrentRow.Cells("firma_id").Value)) Then
            Else
                gelen_id = CompaniesGrid.CurrentRow.Cells("firma_id").Value
                sql = "set dateformat dmy select * from tbl_firma where firma_id=" & gelen_id
                dt = vtb.oku_tabloya(sql)
                ' If the id no longer exists in the table, this indexing throws and the exception
                ' text is shown instead of any values.
                dr = dt.Rows.Item(0)
                For Each satir As DataRow In dt.Rows
                    txt_nva_firmakodu.Text = satir("firmakodu").ToString
                    txt_nva_firmaadi.Text = satir("firmaadi").ToString
                    txt_nva_yetkiliadisoyadi.Text = satir("yetkiliadisoyadi").ToString
                    txt_nva_telefon.Text = satir("telefon").ToString
                    txt_nva_email.Text = satir("email").ToString
                    txt_nva_adres.Text = satir("adres").ToString
                Next
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Re-queries the table on every keystroke, filtering on company names that begin with the
    ''' typed text.
    ''' </summary>
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            Dim yuzde As String = "%"
            Dim komut As New SqlCommand
            komut.Connection = vtb.bag
            If txtara.Text <> "" Then
                ' The placeholder "where 1=1" lets this optional clause be appended with a plain
                ' "and". Typing "Ab" binds "Ab%", which matches names starting with Ab. An empty
                ' box adds no clause and returns every row.
                sql = " and firmaadi like @ara   "
                komut.Parameters.Add("@ara", SqlDbType.NVarChar).Value = txtara.Text & yuzde
            End If
            sql = "set dateformat dmy select * from tbl_firma where 1=1" & sql
            komut.CommandText = sql
            dt = New DataTable
            Dim da As New SqlDataAdapter(komut)
            da.Fill(dt)
            CompaniesGrid.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid from opr1.komut_calistir, called with "sorgula", 0, "firma_id", two empty
    ''' strings and pnl_tbl_firma.
    ''' </summary>
    Public Sub sorgula()
        Try
            dt = opr1.komut_calistir("sorgula", 0, "firma_id", "", "", pnl_tbl_firma)
            CompaniesGrid.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query, then clears the edit boxes so they do not show a company from before the
    ''' refresh.
    ''' </summary>
    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Try
            sorgula()
            ClearFields()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The KeyPress handlers each pass vtb.altagecir the next control in a fixed order: code, name,
    ''' contact name, phone, email, address, then SaveButton.
    ''' </summary>
    Private Sub txt_nva_firmakodu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_firmakodu.KeyPress
        vtb.altagecir(txt_nva_firmaadi, e)
    End Sub

    Private Sub txt_nva_firmaadi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_firmaadi.KeyPress
        vtb.altagecir(txt_nva_yetkiliadisoyadi, e)
    End Sub

    Private Sub txt_nva_yetkiliadisoyadi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_yetkiliadisoyadi.KeyPress
        vtb.altagecir(txt_nva_telefon, e)
    End Sub

    Private Sub txt_nva_telefon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_telefon.KeyPress
        vtb.altagecir(txt_nva_email, e)
    End Sub

    Private Sub txt_nva_email_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_email.KeyPress
        vtb.altagecir(txt_nva_adres, e)
    End Sub

    Private Sub txt_nva_adres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_adres.KeyPress
        vtb.altagecir(SaveButton, e)
    End Sub

    ''' <summary>
    ''' Clears the boxes for a new entry; the grid selection is left as it is.
    ''' </summary>
    Private Sub NewButton_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        ClearFields()
    End Sub

    ''' <summary>
    ''' On opening, the form shows every company and starts with empty boxes focused on the code
    ''' field.
    ''' </summary>
    Private Sub frmfirma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            sql = "select * from tbl_firma"
            dt = vtb.oku_tabloya(sql)
            CompaniesGrid.DataSource = dt
            ClearFields()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
