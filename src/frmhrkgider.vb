' A single-record entry form for the hrk_gelirgider table. The save path inserts a row when
' txt_int_gelirgider_id is empty and otherwise updates the row with that id. Filling
' txt_int_gelirgider_id loads the row from view_gelirgider into the grid. Clicking a grid row
' copies that row's fields into the edit controls, and setting txt_int_firma_id fills the company
' code and name from tbl_firma. Failures are reported through lbluyari, which btnkaydet_Click
' checks to decide whether to close the form.
Imports System.Data.SqlClient

Public Class frmhrkgider

    Dim opr1 As operator1 = New operator1
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt and dr are shared by the grid click and the receipt-number button; dtcari and drcari are
    ''' used only by the company lookup.
    ''' </summary>
    Dim dt, dtcari As DataTable
    Dim dr, drcari As DataRow
    ''' <summary>
    ''' Saves the form: an empty id box means a new row, so it runs an INSERT; any other text sends
    ''' it to odemeguncelle. Any exception, including one from running the command, ends in
    ''' lbluyari, so btnkaydet_Click sees it as a failed save.
    ''' </summary>
    Public Sub odemekaydet()
        Try

            If txt_int_gelirgider_id.Text = "" Then
                lbluyari.Text = ""
                Dim KOMUT As New SqlCommand
                lbluyari.Text = ""
                KOMUT.Connection = vtb.bag

                KOMUT.CommandText = "set dateformat dmy insert into hrk_gelirgider(makbuzno,makbuztarihi,islemturu_id,hareket_id,firma_id,tutar,aciklama) values(@makbuzno,@makbuztarihi,@islemturu_id,@hareket_id,@firma_id,@tutar,@aciklama)"
                KOMUT.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
                KOMUT.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
                KOMUT.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = ddl_int_islemturu_id.SelectedValue
                KOMUT.Parameters.Add("@hareket_id", SqlDbType.Int).Value = ddl_int_hareket_id.SelectedValue
                KOMUT.Parameters.Add("@firma_id", SqlDbType.Int).Value = txt_int_firma_id.Text
                KOMUT.Parameters.Add("@tutar", SqlDbType.Float).Value = txt_mny_tutar.Text
                KOMUT.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
                ' The Finally closes the connection even when ExecuteNonQuery throws, and the
                ' exception still reaches the outer Catch.
                KOMUT.Connection.Open()
                Try
                    KOMUT.ExecuteNonQuery()
                Finally
                    KOMUT.Connection.Close()
                End Try

            Else
                odemeguncelle()
            End If



        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites every editable column of the row whose gelirgider_id matches the id box. If no row
    ''' matches, nothing changes and no error is raised. It clears lbluyari first so that
    ''' btnkaydet_Click judges only this call.
    ''' </summary>
    Public Sub odemeguncelle()
        Try
            lbluyari.Text = ""
            Dim KOMUT As New SqlCommand

            KOMUT.Connection = vtb.bag
            KOMUT.CommandText = "set dateformat dmy update hrk_gelirgider set makbuzno=@makbuzno,islemturu_id=@islemturu_id,makbuztarihi=@makbuztarihi,hareket_id=@hareket_id,firma_id=@firma_id,tutar=@tutar,aciklama=@aciklama where gelirgider_id=@gelirgider_id "
            KOMUT.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
            KOMUT.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
            KOMUT.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = ddl_int_islemturu_id.SelectedValue
            KOMUT.Parameters.Add("@hareket_id", SqlDbType.Int).Value = ddl_int_hareket_id.SelectedValue
            KOMUT.Parameters.Add("@firma_id", SqlDbType.Int).Value = txt_int_firma_id.Text
            KOMUT.Parameters.Add("@tutar", SqlDbType.Money).Value = txt_mny_tutar.Text
            KOMUT.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
            KOMUT.Parameters.Add("@gelirgider_id", SqlDbType.Int).Value = txt_int_gelirgider_id.Text
            KOMUT.Connection.Open()
            Try
                KOMUT.ExecuteNonQuery()
            Finally
                KOMUT.Connection.Close()
            End Try
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Runs from Load, so both combo lists are filled before a grid click assigns their
    ''' SelectedValue.
    ''' </summary>
    Public Sub doldur()

        opr1.combo_doldur(ddl_int_islemturu_id, operator1.combotip.islemturu, 0, 0)
        opr1.combo_doldur(ddl_int_hareket_id, operator1.combotip.hareket, 0, 0)


    End Sub
    Private Sub frmhrkgider_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        doldur()
    End Sub

    ''' <summary>
    ''' Text that is not an integer, including the empty text set by btncarikartac_Click and
    ''' btnyeni_Click, exits without touching the code and name boxes. Only the parsed integer goes
    ''' into the SQL text.
    ''' </summary>
    Private Sub txt_int_firma_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_firma_id.TextChanged
        Try

            Dim SqlCari As String
            Dim firmaid As Integer
            If Not Integer.TryParse(txt_int_firma_id.Text, firmaid) Then
                Exit Sub
            End If
            SqlCari = "select * from tbl_firma where firma_id=" & firmaid
            dtcari = vtb.oku_tabloya(SqlCari)
            ' When no company has this id, Rows(0) throws, and the empty Catch leaves the previous
            ' code and name in place.
            drcari = dtcari.Rows(0)
            If drcari("firma_id") Is Nothing = False Then
                ' The loop reuses the drcari field. With one matching row the boxes are set once;
                ' with several, the last row's values remain.
                For Each drcari In dtcari.Rows
                    txt_nva_firmakodu.Text = drcari("firmakodu")
                    txt_nva_firmaadi.Text = drcari("firmaadi")
                Next
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnkasaliste_Click(sender As Object, e As EventArgs) Handles btnkasaliste.Click
        Me.Close()
        Frmlstgelirgider.Show()
    End Sub

    ''' <summary>
    ''' Shows only the record with the typed id in the grid. A non-integer id leaves the grid
    ''' unchanged.
    ''' </summary>
    Private Sub txt_int_gelirgider_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_gelirgider_id.TextChanged

        Try
            Dim Sqltbl_kasahareket As String
            Dim gelirgiderid As Integer
            If Not Integer.TryParse(txt_int_gelirgider_id.Text, gelirgiderid) Then
                Exit Sub
            End If

            Sqltbl_kasahareket = "set dateformat dmy select gelirgider_id,makbuzno,makbuztarihi,islemturu,islemturu_id,firma_id,tutar,aciklama  from view_gelirgider where gelirgider_id=" & gelirgiderid
            dgv_tbl_kasaislem.DataSource = vtb.oku_tabloya(Sqltbl_kasahareket)

            ' This runs after DataSource is assigned because the columns exist only once the table
            ' is bound. A tutar value of 1234.5 displays as 1.234,50.
            For Each col As DataGridViewColumn In dgv_tbl_kasaislem.Columns
                If col.Name.Contains("tutar") Then
                    col.DefaultCellStyle.Format = "N2" ' Biçim "N2" (örneğin 1.000,00)
                    col.DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("tr-TR") ' Türkçe format
                    col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight ' Sağa yaslı
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The grid query has no hareket_id column, so the row is read again from view_gelirgider to
    ''' fill every control. Empty or DBNull ids are skipped.
    ''' </summary>
    Private Sub dgv_tbl_kasaislem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellClick
        Try
            Dim Sqlgelirgider As String
            Dim gelirgiderid As Integer
            If dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value Is Nothing = True Or IsDBNull(dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value) Then
                Exit Sub
            End If
            gelirgiderid = dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value
            Sqlgelirgider = "set dateformat dmy select gelirgider_id,makbuzno,makbuztarihi,islemturu,islemturu_id,hareket_id,firma_id,tutar,aciklama from view_gelirgider where gelirgider_id=" & gelirgiderid
            dt = vtb.oku_tabloya(Sqlgelirgider)
            ' An id that no longer exists makes Rows(0) throw, and the message appears in
            ' lbluyari.
            dr = dt.Rows(0)

            For Each dr As DataRow In dt.Rows
                ' Setting this text fires txt_int_firma_id_TextChanged, which fills the company
                ' code and name boxes.
                txt_int_firma_id.Text = dr("firma_id").ToString
                txt_nva_makbuzno.Text = dr("makbuzno")
                msk_dat_makbuztarihi.Text = dr("makbuztarihi")
                Call vtb.tarihduzelt(msk_dat_makbuztarihi)
                ddl_int_islemturu_id.SelectedValue = dr("islemturu_id")
                ddl_int_hareket_id.SelectedValue = dr("hareket_id")
                ' The amount is shown in tr-TR N2 form, so 1500 becomes "1.500,00".
                txt_mny_tutar.Text = Convert.ToDecimal(dr("tutar")).ToString("N2", System.Globalization.CultureInfo.GetCultureInfo("tr-TR"))
                txt_nva_aciklama.Text = dr("aciklama")


            Next


        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnmakbuztarihsec_Click(sender As Object, e As EventArgs) Handles btnmakbuztarihsec.Click
        frmtarihsaat.secim.Text = "gidermakbuztarihi"
        frmtarihsaat.Show()
    End Sub

    ''' <summary>
    ''' Suggests the next receipt number for rows with islemturu_id 2, as the maximum numeric
    ''' makbuzno plus one; a maximum of 41 gives 42. With no such rows, MAX returns NULL, ToString
    ''' is empty and the result is 1. A makbuzno that cannot convert to int makes the query fail,
    ''' and the message goes to lbluyari.
    ''' </summary>
    Private Sub btnmakbuznoolustur_Click(sender As Object, e As EventArgs) Handles btnmakbuznoolustur.Click
        Dim makbuzno As Integer = 0
        Try
            Dim sql As String
            sql = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_gelirgider where islemturu_id=2"
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)

            If String.IsNullOrEmpty(dr("makbuzno").ToString()) Then
                makbuzno = makbuzno + 1
            Else
                For Each dr As DataRow In dt.Rows
                    makbuzno = CInt(dr("makbuzno")) + 1

                Next

            End If

            txt_nva_makbuzno.Text = makbuzno

        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try
    End Sub

    Private Sub dgv_tbl_kasaislem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellContentClick

    End Sub
    ''' <summary>
    ''' Holds the single company list window so that repeated clicks reuse it instead of opening
    ''' copies.
    ''' </summary>
    Dim childForm1 As CompanyListForm = Nothing
    Private Sub btncarikartac_Click(sender As Object, e As System.EventArgs) Handles btncarikartac.Click


        ' A new window is needed when none was opened yet or the previous one was closed and
        ' disposed.
        If childForm1 Is Nothing OrElse childForm1.IsDisposed Then

            childForm1 = New CompanyListForm()
            ' secim is set before Show, so the window has the value when it loads.
            childForm1.secim.Text = "giderliste"
            childForm1.Show()
        Else
            ' Form zaten açıksa diğer formun üzerine gelmesini sağla
            If childForm1.WindowState = FormWindowState.Minimized Then
                childForm1.WindowState = FormWindowState.Normal
            End If
            childForm1.BringToFront()
            childForm1.Focus()
        End If

        ' Clearing the id fires the lookup, which exits on empty text, so the code and name are
        ' cleared here as well.
        txt_int_firma_id.Text = ""
        txt_nva_firmakodu.Text = ""
        txt_nva_firmaadi.Text = ""

    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' odemekaydet catches its own exceptions; a failed save leaves its message in lbluyari and
        ' keeps the form open.
        odemekaydet()
        ' This works because both save paths clear lbluyari before they run, so any text left in
        ' it came from this save.
        If lbluyari.Text <> "" Then Exit Sub
        Me.Close()
        ' The list form's gelirgidergoster runs before the form is shown.
        Frmlstgelirgider.gelirgidergoster()
        Frmlstgelirgider.Show()

    End Sub

    ''' <summary>
    ''' Resets the form for a new record. Clearing the id makes the next save insert, and the
    ''' receipt date starts at today's short date before tarihduzelt is applied to it.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        msk_dat_makbuztarihi.Text = Now.ToShortDateString
        Call vtb.tarihduzelt(msk_dat_makbuztarihi)
        txt_int_gelirgider_id.Text = ""
        txt_nva_makbuzno.Text = ""
        txt_int_firma_id.Text = ""
        txt_nva_firmaadi.Text = ""
        txt_nva_firmakodu.Text = ""
        txt_mny_tutar.Text = ""
        txt_nva_aciklama.Text = ""
        msk_dat_makbuztarihi.Focus()

    End Sub
End Class
