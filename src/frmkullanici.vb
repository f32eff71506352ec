Imports System.Data.SqlClient
Public Class frmkullanici
    ''' <summary>
    ''' opr1 and vtb are created once per form instance. Every query and command below goes through
    ''' vtb, and each handler opens and closes vtb.bag around its own statement.
    ''' </summary>
    Private opr1 As New operator1
    Private ddl_deg As Integer
    Private dr As DataRow
    Private vtb As New veritabani
    ''' <summary>
    ''' dt holds whatever vtb.oku_tabloya returned last. sorgula, txtara_TextChanged and the grid
    ''' click all overwrite it, so it reflects only the most recent query.
    ''' </summary>
    Private dt As DataTable
    Private uyari As String
    ''' <summary>
    ''' sql is shared by sorgula and txtara_TextChanged. Each one sets it to "" before building its
    ''' query, so no filter text from an earlier run carries over.
    ''' </summary>
    Private sql As String
    Private sr As String
    ''' <summary>
    ''' Passes the input panel to opr1.komut_calistir with the "temizle" command and "kullanici_id".
    ''' It then sets the permission combo to value 0 and puts focus on the code box, so the next
    ''' entry starts there.
    ''' </summary>
    Sub ResetForm()
        opr1.komut_calistir("temizle", 0, "kullanici_id", "", "", Me.pnl_tbl_kullanici)
        Me.PermissionComboBox.SelectedValue = 0

        Me.txt_nva_kullanicikod.Focus()

    End Sub
    Private Sub NewButton_Click(sender As Object, e As EventArgs) Handles NewButton.Click
        Call ResetForm()
    End Sub

    ''' <summary>
    ''' Inserts a new row built from the form fields, sending every value as a typed parameter.
    ''' ResetForm runs before sorgula, and sorgula reads the code, ad and soyad boxes as filters, so
    ''' the grid it reloads depends on what ResetForm leaves in those boxes.
    ''' </summary>
    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        Try
            ' Clearing the label first means an error from an earlier attempt does not stay
            ' visible after this save succeeds.
            Me.lbluyari.Text = ""
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.bag
            cmd.CommandText = "insert into tbl_kullaniciaidat(kullanicikod,ad,soyad,kullanicisifre,kullaniciyetki_id,telefon,email,adres) values(@kod,@ad,@soyad,@sifre,@kullaniciyetki_id,@telefon,@email,@adres)"
            cmd.Parameters.Add("@kod", SqlDbType.NVarChar).Value = txt_nva_kullanicikod.Text
            cmd.Parameters.Add("@ad", SqlDbType.NVarChar).Value = txt_nva_ad.Text
            cmd.Parameters.Add("@soyad", SqlDbType.NVarChar).Value = txt_nva_soyad.Text
            cmd.Parameters.Add("@sifre", SqlDbType.NVarChar).Value = txt_nva_kullanicisifre.Text
            ' SelectedValue is whatever value member combo_doldur gave the permission items. It is
            ' sent as an Int parameter.
            cmd.Parameters.Add("@kullaniciyetki_id", SqlDbType.Int).Value = PermissionComboBox.SelectedValue
            cmd.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text
            cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = txt_nva_email.Text
            cmd.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            ResetForm()
            sorgula()
        Catch ex As Exception
            Me.lbluyari.Text = ex.Message

        End Try
    End Sub
    ''' <summary>
    ''' Builds a prefix search over view_kullaniciaidat from the code, ad and soyad boxes, adding
    ''' one clause per non-empty box. For example, code "ab" and ad "O'Ne" produce " and
    ''' kullanicikod like 'ab%' and ad like 'O''Ne%'". Doubling single quotes keeps names such as
    ''' O'Ne inside the string literal.
    ''' </summary>
    Sub sorgula()
        Try
            sql = ""
            Dim yuzde As Char
            yuzde = "%"
            If txt_nva_kullanicikod.Text <> "" Then
                sql = sql + " and kullanicikod like '" & txt_nva_kullanicikod.Text.Replace("'", "''") & yuzde & "'"
            End If
            If txt_nva_ad.Text <> "" Then
                sql = sql + " and ad like '" & txt_nva_ad.Text.Replace("'", "''") & yuzde & "'"
            End If
            If txt_nva_soyad.Text <> "" Then
                sql = sql + " and soyad like '" & txt_nva_soyad.Text.Replace("'", "''") & yuzde & "'"
            End If
            ' "where 1=1" lets every filter start with " and" no matter which boxes are filled.
            ' When all three boxes are empty, the query returns the whole view. vbTab here is only
            ' whitespace in the SQL.
            sql = "select *" & vbTab & " from view_kullaniciaidat where 1=1" & sql
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_carikart.DataSource = dt
        Catch ex As Exception
            Me.lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The combo is filled first, so that ResetForm's SelectedValue = 0 and later grid clicks have
    ''' items to match. sorgula runs before ResetForm, so the first grid load is filtered by
    ''' whatever the three boxes hold at load time.
    ''' </summary>
    Private Sub frmkullanici_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call opr1.combo_doldur(Me.PermissionComboBox, operator1.combotip.yetki, 0, 0)

            Call sorgula()
            Call ResetForm()

        Catch ex As Exception
            Me.lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' sorgula has to read the filter boxes before ResetForm is called on them. Swapping these two
    ''' calls would run the search against the reset boxes.
    ''' </summary>
    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Try
            Call sorgula()
            Call ResetForm()
        Catch ex As Exception
            Me.lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the row selected in the grid, identified by its kullanici_id cell. If the grid has
    ''' no current row, CurrentRow is Nothing and the access throws, and the message appears in
    ''' lbluyari. The inner Finally closes the connection even when the delete fails, and the error
    ''' then reaches the outer Catch.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.bag
            cmd.CommandText = "delete from tbl_kullaniciaidat where kullanici_id=@kullanici_id"

            cmd.Parameters.Add("@kullanici_id", SqlDbType.Int).Value = dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value
            cmd.Connection.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                cmd.Connection.Close()
            End Try
            Call ResetForm()
            Call sorgula()
        Catch ex As Exception
            Me.lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Updates the row currently selected in the grid, not the id shown in txt_int_kullanici_id.
    ''' After a cell click the two agree, because the fields were just loaded from that row.
    ''' </summary>
    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try
            Me.lbluyari.Text = ""
            Dim cmd As New SqlCommand
            cmd.Connection = vtb.bag
            cmd.CommandText = "update tbl_kullaniciaidat set kullanicikod=@kod,ad=@ad,soyad=@soyad,kullanicisifre=@sifre,kullaniciyetki_id=@kullaniciyetki_id,telefon=@telefon,email=@email,adres=@adres where kullanici_id=@kullanici_id"
            cmd.Parameters.Add("@kod", SqlDbType.NVarChar).Value = txt_nva_kullanicikod.Text
            cmd.Parameters.Add("@ad", SqlDbType.NVarChar).Value = txt_nva_ad.Text
            cmd.Parameters.Add("@soyad", SqlDbType.NVarChar).Value = txt_nva_soyad.Text
            cmd.Parameters.Add("@sifre", SqlDbType.NVarChar).Value = txt_nva_kullanicisifre.Text
            cmd.Parameters.Add("@kullaniciyetki_id", SqlDbType.Int).Value = PermissionComboBox.SelectedValue
            cmd.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text
            cmd.Parameters.Add("@email", SqlDbType.NVarChar).Value = txt_nva_email.Text
            cmd.Parameters.Add("@adres", SqlDbType.NVarChar).Value = txt_nva_adres.Text
            cmd.Parameters.Add("@kullanici_id", SqlDbType.Int).Value = dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
            ResetForm()
            sorgula()
        Catch ex As Exception
            Me.lbluyari.Text = ex.Message

        End Try
    End Sub

    ''' <summary>
    ''' Each KeyPress handler hands the next control in a fixed chain to vtb.altagecir. The chain
    ''' runs code, ad, soyad, password, permission, phone, email, address, then the Save button.
    ''' Keep this chain in step if fields are added or reordered.
    ''' </summary>
    Private Sub txt_nva_kullanicikod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_kullanicikod.KeyPress

            Call vtb.altagecir(txt_nva_ad, e)

    End Sub

    Private Sub txt_nva_ad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_ad.KeyPress

            Call vtb.altagecir(txt_nva_soyad, e)

    End Sub

    Private Sub txt_nva_soyad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_soyad.KeyPress

            Call vtb.altagecir(txt_nva_kullanicisifre, e)

    End Sub

    Private Sub txt_nva_kullanicisifre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_kullanicisifre.KeyPress

            Call vtb.altagecir(PermissionComboBox, e)

    End Sub

    Private Sub PermissionComboBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles PermissionComboBox.KeyPress

            Call vtb.altagecir(txt_nva_telefon, e)

    End Sub

    Private Sub txt_nva_telefon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_telefon.KeyPress

            Call vtb.altagecir(txt_nva_email, e)

    End Sub

    Private Sub txt_nva_email_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_email.KeyPress

            Call vtb.altagecir(txt_nva_adres, e)

    End Sub

    Private Sub txt_nva_adres_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_adres.KeyPress

            Call vtb.altagecir(SaveButton, e)

    End Sub
    ''' <summary>
    ''' Reruns the search on every text change, matching the typed prefix against either
    ''' kullanicikod or ad. "Me" gives "kullanicikod like 'Me%' or ad like 'Me%'". Empty text gives
    ''' like '%', which matches every row where either column is not NULL. This handler reads
    ''' tbl_kullaniciaidat directly, while sorgula reads view_kullaniciaidat, so the grid's columns
    ''' can differ between the two searches.
    ''' </summary>
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged

        Try

            sql = ""
            Dim yuzde As String
            yuzde = "%"

            sql = "select * from tbl_kullaniciaidat where kullanicikod like '" & txtara.Text.Replace("'", "''") & yuzde & "' or ad like '" & txtara.Text.Replace("'", "''") & yuzde & "' "

            dt = vtb.oku_tabloya(sql)
            dgv_tbl_carikart.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked row back into the input fields. Rows whose id cell is Nothing or DBNull
    ''' are skipped, because they have no record behind them.
    ''' </summary>
    Private Sub dgv_tbl_carikart_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_carikart.CellClick
        Try
            If dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value Is Nothing Or IsDBNull(dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value) Then
            Else
                Dim sr As String
                Dim dc As Integer
                ' dc is an Integer, so the id goes into the SQL as a plain number and needs no
                ' quoting.
                dc = dgv_tbl_carikart.CurrentRow.Cells("kullanici_id").Value
                sr = "select * from tbl_kullaniciaidat where kullanici_id=" & dc

                dt = vtb.oku_tabloya(sr)
                ' Rows(0) throws if the id no longer exists in the table, and the Catch then shows
                ' the message. If the loop ever received several rows, the fields would end up
                ' holding the last row's values.
                dr = dt.Rows(0)
                For Each dr As DataRow In dt.Rows
                    Me.txt_int_kullanici_id.Text = dr.Item("kullanici_id").ToString()
                    Me.txt_nva_kullanicikod.Text = dr.Item("kullanicikod").ToString()
                    Me.txt_nva_ad.Text = dr.Item("ad").ToString()
                    Me.txt_nva_soyad.Text = dr.Item("soyad").ToString()
                    Me.txt_nva_telefon.Text = dr.Item("telefon").ToString()
                    Me.txt_nva_kullanicisifre.Text = dr.Item("kullanicisifre").ToString()
                    Me.txt_nva_adres.Text = dr.Item("adres").ToString()
                    Me.txt_nva_email.Text = dr.Item("email").ToString()


                    ' The raw column value is assigned without conversion, so it must match the
                    ' type of the value member that combo_doldur set up.
                    Me.PermissionComboBox.SelectedValue = dr.Item("kullaniciyetki_id")

                Next
            End If
        Catch ex As Exception
            Me.lbluyari.Text = ex.Message
        End Try
    End Sub

End Class
