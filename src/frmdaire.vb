' Maintains the rows of tbl_daire: the rows are listed in dgv_tbl_uye, a clicked row is copied
' into the entry fields, and the row is inserted, updated or deleted from those fields. Writes use
' a SqlCommand on a connection from vtb.bag(), opened only around ExecuteNonQuery and closed in a
' Finally. Reads go through vtb.oku_tabloya, and the grid is rebound after each change. Update and
' delete act on the grid's current row, so a row must be selected first. Each handler catches
' exceptions and shows the message in lbluyari.
Imports System.Data.SqlClient

Public Class frmdaire
    Dim opr1 As New operator1

    Dim ddl_deg As Integer
    Dim dr As DataRow
    Dim dr2 As DataRow
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt and sql are shared by all handlers, but each handler assigns them before reading them, so
    ''' nothing carries over from one event to the next.
    ''' </summary>
    Dim dt As DataTable
    Dim dt2 As DataTable
    Dim sql As String

    ''' <summary>
    ''' Checks the fields in entry order and shows a message box only for the first empty one.
    ''' Telefon is not checked. Without a Return, the function yields Nothing, which the callers' If
    ''' treats as False.
    ''' </summary>
    Public Function verikontrol()

        lbluyari.Text = ""


        Dim hata As Boolean = False
        Dim mesaj As String = ""


        If txt_nva_blokno.Text = "" Then
            MessageBox.Show("Blok no giriniz")
        Else
            If txt_nva_daireno.Text = "" Then
                MessageBox.Show("Daire no giriniz")
            Else
                If txt_int_kat.Text = "" Then
                    MessageBox.Show("Katı giriniz")
                Else
                    If txt_nva_ad.Text = "" Then
                        MessageBox.Show("Adı giriniz")
                    Else
                        If txt_nva_soyad.Text = "" Then
                            MessageBox.Show("Soyadı giriniz")
                        Else
                            ' All five fields are known to be non-empty here, so this test always
                            ' holds and the function returns True.
                            If (txt_nva_blokno.Text <> "" Or txt_nva_daireno.Text <> "" Or _
                         txt_int_kat.Text <> "" Or txt_nva_ad.Text <> "" Or txt_nva_soyad.Text <> "") Then
                                hata = True
                                Return hata
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click

        Try


            ' The insert runs only when every required field is filled.
            If verikontrol() Then
                lbluyari.Text = ""
                Dim sqkmt As New SqlCommand

                sqkmt.Connection = vtb.bag()

                sqkmt.CommandText = "set dateformat dmy insert into tbl_daire(blokno,daireno,kat,ad,soyad,telefon) values(@blokno,@daireno,@kat,@ad,@soyad,@telefon)"

                sqkmt.Parameters.Add("@blokno", SqlDbType.NVarChar).Value = txt_nva_blokno.Text
                sqkmt.Parameters.Add("@daireno", SqlDbType.NVarChar).Value = txt_nva_daireno.Text
                ' @kat is typed Int but receives the raw text, so a non-numeric floor fails at
                ' ExecuteNonQuery and the outer Catch shows the error.
                sqkmt.Parameters.Add("@kat", SqlDbType.Int).Value = txt_int_kat.Text
                sqkmt.Parameters.Add("@ad", SqlDbType.NVarChar).Value = txt_nva_ad.Text
                sqkmt.Parameters.Add("@soyad", SqlDbType.NVarChar).Value = txt_nva_soyad.Text
                sqkmt.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text

                ' The Finally closes the connection even when the statement throws. The exception
                ' then skips the grid refresh and reaches the outer Catch.
                sqkmt.Connection.Open()
                Try
                    sqkmt.ExecuteNonQuery()
                Finally
                    sqkmt.Connection.Close()
                End Try

                ' Reloads the whole table so the new row, with its database-assigned daire_id,
                ' appears in the grid.
                sql = "select * from tbl_daire"
                dt = vtb.oku_tabloya(sql)
                dgv_tbl_uye.DataSource = dt

            End If

        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try

            If verikontrol() Then
                lbluyari.Text = ""
                Dim sqkmt As New SqlCommand
                sqkmt.Connection = vtb.bag()
                Dim daire_id As Integer
                ' Reading CurrentRow throws when no row is selected, so no SQL is sent in that
                ' case.
                daire_id = CInt(dgv_tbl_uye.CurrentRow.Cells("daire_id").Value)

                ' The row to change is the one selected in the grid, not txt_int_daire_id. Editing
                ' the fields without clicking a new row updates whichever row is current.
                sqkmt.CommandText = "set dateformat dmy update tbl_daire set blokno=@blokno,daireno=@daireno,kat=@kat,ad=@ad,soyad=@soyad,telefon=@telefon where daire_id=" & _
                    dgv_tbl_uye.CurrentRow.Cells("daire_id").Value.ToString() & ""

                sqkmt.Parameters.Add("@blokno", SqlDbType.NVarChar).Value = txt_nva_blokno.Text
                sqkmt.Parameters.Add("@daireno", SqlDbType.NVarChar).Value = txt_nva_daireno.Text
                sqkmt.Parameters.Add("@kat", SqlDbType.Int).Value = txt_int_kat.Text
                sqkmt.Parameters.Add("@ad", SqlDbType.NVarChar).Value = txt_nva_ad.Text
                sqkmt.Parameters.Add("@soyad", SqlDbType.NVarChar).Value = txt_nva_soyad.Text
                sqkmt.Parameters.Add("@telefon", SqlDbType.NVarChar).Value = txt_nva_telefon.Text

                sqkmt.Connection.Open()
                Try
                    sqkmt.ExecuteNonQuery()
                Finally
                    sqkmt.Connection.Close()
                End Try

                sql = "select * from tbl_daire"
                dt = vtb.oku_tabloya(sql)
                dgv_tbl_uye.DataSource = dt
            End If
        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    ''' <summary>
    ''' Refuses to delete a row that hrk_aidat still references. Otherwise it deletes the row,
    ''' clears the fields and reloads the grid.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try

            Dim daire_id As Integer
            daire_id = CInt(dgv_tbl_uye.CurrentRow.Cells("daire_id").Value)


            sql = "set dateformat dmy select daire_id from tbl_daire where daire_id=" & daire_id.ToString() & ""

            Dim dtkontrol As DataTable = vtb.oku_tabloya(sql)
            Dim sorgu As String
            sorgu = "set dateformat dmy select daire_id from hrk_aidat  where daire_id=" & daire_id.ToString() & ""

            ' Only this second lookup decides the outcome. A row count above zero means the row
            ' has entries in hrk_aidat.
            dtkontrol = vtb.oku_tabloya(sorgu)

            If dtkontrol.Rows.Count > 0 Then
                lbluyari.Text = "Daire Aidatta İşlem Görmüş"
            Else
                lbluyari.Text = ""
                Dim sqkmt As New SqlCommand
                sqkmt.Connection = vtb.bag()
                sqkmt.CommandText = "delete from tbl_daire where daire_id=@daire_id"

                sqkmt.Parameters.Add("@daire_id", SqlDbType.Int).Value = dgv_tbl_uye.CurrentRow.Cells("daire_id").Value
                sqkmt.Connection.Open()
                Try
                    sqkmt.ExecuteNonQuery()
                Finally
                    sqkmt.Connection.Close()
                End Try
                ' Clears the fields before reloading, so they no longer show the deleted row.
                yeni()
                sql = "select * from tbl_daire"
                dt = vtb.oku_tabloya(sql)
                dgv_tbl_uye.DataSource = dt
            End If
        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    ''' <summary>
    ''' Passes the "sorgula" mode, 0, the key column name and pnl_tbl_daire to komut_calistir, and
    ''' binds whatever table it returns.
    ''' </summary>
    Sub sorgula()
        Try
            dt = opr1.komut_calistir("sorgula", 0, "daire_id", "", "", pnl_tbl_daire)
            dgv_tbl_uye.DataSource = dt
        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Try
            ' yeni runs after sorgula, so the fields are cleared only after the query has been
            ' built from pnl_tbl_daire.
            sorgula()
            yeni()
        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try

    End Sub

    Private Sub frmdaire_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            sql = "select * from tbl_daire"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_uye.DataSource = dt

            yeni()

        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    ''' <summary>
    ''' Refilters on each keystroke by a prefix of name and surname joined with a space. Typing "Ali
    ''' Y" builds like 'Ali Y%', which matches a row with ad "Ali" and soyad "Yılmaz". Empty text
    ''' leaves no where clause and lists every row.
    ''' </summary>
    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try

            sql = ""
            Dim yuzde As String = "%"
            If txtara.Text <> "" Then

                ' Doubling single quotes keeps typed text inside the literal. For example, O'Ne
                ' becomes 'O''Ne%'.
                sql = " where(ad + ' ' + Soyad) like '" & txtara.Text.Replace("'", "''") & yuzde & "'  "

            End If

            sql = "set dateformat dmy select * from tbl_daire " & sql


            dt = vtb.oku_tabloya(sql)
            dgv_tbl_uye.DataSource = dt

        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    Private Sub dgv_tbl_uye_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_uye.CellClick
        Try
            ' Skips clicks on cells whose daire_id is Nothing or DBNull, such as the grid's blank
            ' new-entry row.
            If Not (dgv_tbl_uye.CurrentRow.Cells("daire_id").Value Is Nothing Or _
                IsDBNull(dgv_tbl_uye.CurrentRow.Cells("daire_id").Value)) Then

                Dim daire_id As Integer
                Dim sql As String
                daire_id = CInt(dgv_tbl_uye.CurrentRow.Cells("daire_id").Value)
                sql = "set dateformat dmy select * from tbl_daire where daire_id=" & daire_id
                dt = vtb.oku_tabloya(sql)
                ' Rows(0) throws when the id is no longer in the table, for example after another
                ' user deletes it. The Catch then reports the error and the fields keep their old
                ' values.
                dr = dt.Rows(0)
                ' daire_id selects at most one row here, so the loop fills the fields once.
                For Each satir As DataRow In dt.Rows
                    txt_int_daire_id.Text = satir("daire_id").ToString
                    txt_nva_blokno.Text = satir("blokno").ToString
                    txt_nva_daireno.Text = satir("daireno").ToString
                    txt_int_kat.Text = satir("kat").ToString
                    txt_nva_ad.Text = satir("ad").ToString
                    txt_nva_soyad.Text = satir("soyad").ToString
                    txt_nva_telefon.Text = satir("telefon").ToString
                Next
            End If
        Catch hata As Exception
            lbluyari.Text = hata.Message
        End Try
    End Sub

    ''' <summary>
    ''' Each field passes altagecir the next control in entry order: blokno, daireno, kat, ad,
    ''' soyad, telefon, then btnkaydet.
    ''' </summary>
    Private Sub txt_nva_blokno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_blokno.KeyPress
        vtb.altagecir(txt_nva_daireno, e)
    End Sub

    Private Sub txt_nva_daireno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_daireno.KeyPress
        vtb.altagecir(txt_int_kat, e)
    End Sub

    Private Sub txt_int_kat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_int_kat.KeyPress
        vtb.altagecir(txt_nva_ad, e)
    End Sub

    Private Sub txt_nva_ad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_ad.KeyPress
        vtb.altagecir(txt_nva_soyad, e)
    End Sub

    Private Sub txt_nva_soyad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_soyad.KeyPress
        vtb.altagecir(txt_nva_telefon, e)
    End Sub

    Private Sub txt_nva_telefon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_nva_telefon.KeyPress
        vtb.altagecir(btnkaydet, e)
    End Sub
    ''' <summary>
    ''' Clears every entry field except txt_int_daire_id and puts focus on txt_nva_blokno, the start
    ''' of the KeyPress chain.
    ''' </summary>
    Sub yeni()
        txt_nva_blokno.Text = ""
        txt_nva_daireno.Text = ""
        txt_int_kat.Text = ""
        txt_nva_ad.Text = ""
        txt_nva_soyad.Text = ""
        txt_nva_telefon.Text = ""
        txt_nva_blokno.Focus()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        yeni()
    End Sub
End Class
