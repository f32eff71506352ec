' Edits one income or expense record in hrk_gelirgider. Saving inserts a new row when
' txt_int_gelirgider_id is empty and otherwise updates the row with that id. Setting that id loads
' the record into the grid, and clicking a grid row copies its fields into the edit controls.
' Typing a company id fills in the company code and name from tbl_firma. Both save paths blank
' lbluyari before working and write any exception message into it, which is how btnkaydet_Click
' tells success from failure.
Imports System.Data.SqlClient
Imports System.Globalization

Public Class frmhrkgelir


    Dim opr1 As New operator1
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt is shared by the grid-click load and receipt-number generation; dtcari is used only by
    ''' the company lookup.
    ''' </summary>
    Dim dt, dtcari As DataTable
    Dim dr, drcari As DataRow
    ''' <summary>
    ''' Holds the single company-list window so btncarikartac_Click can bring it forward instead of
    ''' opening a second copy.
    ''' </summary>
    Dim childForm1 As CompanyListForm = Nothing
    ''' <summary>
    ''' Chooses insert or update by whether the id box is empty. Values go to the parameters as raw
    ''' control text, so text that cannot convert to the parameter type raises an error that ends up
    ''' in lbluyari.
    ''' </summary>
    Public Sub tahsilatkaydet()

        Try


            If txt_int_gelirgider_id.Text = "" Then
                lbluyari.Text = ""
                Dim komut As New SqlCommand
                lbluyari.Text = ""
                komut.Connection = vtb.bag()
                komut.CommandText = "set dateformat dmy insert into hrk_gelirgider(makbuzno,makbuztarihi,islemturu_id,hareket_id,firma_id,tutar,aciklama) values(@makbuzno,@makbuztarihi,@islemturu_id,@hareket_id,@firma_id,@tutar,@aciklama)"
                komut.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
                komut.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
                komut.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = ddl_int_islemturu_id.SelectedValue
                komut.Parameters.Add("@hareket_id", SqlDbType.Int).Value = ddl_int_hareket_id.SelectedValue
                komut.Parameters.Add("@firma_id", SqlDbType.Int).Value = txt_int_firma_id.Text
                komut.Parameters.Add("@tutar", SqlDbType.Float).Value = txt_mny_tutar.Text
                komut.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text

                ' Opened right before execution and closed in Finally, so the connection is
                ' released even when the insert throws; the outer Catch then reports the error.
                komut.Connection.Open()
                Try
                    komut.ExecuteNonQuery()
                Finally
                    komut.Connection.Close()
                End Try


            Else
                tahsilatguncelle()
            End If
        Catch ex As Exception
            ' Errors are not rethrown. The message goes to lbluyari, and the caller keeps the form
            ' open.
            lbluyari.Text = ex.Message

        End Try

    End Sub
    ''' <summary>
    ''' Overwrites every editable column of the row matching the id box. If no row matches, nothing
    ''' changes and no error is raised, so lbluyari stays empty.
    ''' </summary>
    Public Sub tahsilatguncelle()

        Try
            lbluyari.Text = ""
            Dim komut As New SqlCommand

            komut.Connection = vtb.bag()
            komut.CommandText = "set dateformat dmy update hrk_gelirgider set makbuzno=@makbuzno,islemturu_id=@islemturu_id,makbuztarihi=@makbuztarihi,hareket_id=@hareket_id,firma_id=@firma_id,tutar=@tutar,aciklama=@aciklama where gelirgider_id=@gelirgider_id "
            komut.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
            komut.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
            komut.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = ddl_int_islemturu_id.SelectedValue
            komut.Parameters.Add("@hareket_id", SqlDbType.Int).Value = ddl_int_hareket_id.SelectedValue
            komut.Parameters.Add("@firma_id", SqlDbType.Int).Value = txt_int_firma_id.Text
            komut.Parameters.Add("@tutar", SqlDbType.Money).Value = txt_mny_tutar.Text
            komut.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
            komut.Parameters.Add("@gelirgider_id", SqlDbType.Int).Value = txt_int_gelirgider_id.Text

            komut.Connection.Open()
            Try
                komut.ExecuteNonQuery()
            Finally
                komut.Connection.Close()
            End Try
        Catch ex As Exception
            lbluyari.Text = ex.Message


        End Try


    End Sub


    ''' <summary>
    ''' Both combos must be filled before a grid click assigns their SelectedValue, which is why
    ''' Load calls this first.
    ''' </summary>
    Sub doldur()
        opr1.combo_doldur(ddl_int_islemturu_id, operator1.combotip.islemturu, 0, 0)
        opr1.combo_doldur(ddl_int_hareket_id, operator1.combotip.hareket, 0, 0)

    End Sub

    Private Sub frmhrkgelir_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        doldur()


    End Sub

    Private Sub txt_int_firma_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_firma_id.TextChanged
        Try
            Dim sorgu As String
            ' Integer.Parse throws on empty or non-numeric text, for example after btnyeni_Click
            ' blanks the box, and Rows(0) throws when no company matches; the empty Catch swallows
            ' both and leaves the code and name boxes unchanged.
            sorgu = "select * from tbl_firma where firma_id=" & Integer.Parse(txt_int_firma_id.Text) & ""
            dtcari = vtb.oku_tabloya(sorgu)
            drcari = dtcari.Rows(0)

            If Not (drcari("firma_id") Is Nothing) Then
                ' Reuses drcari as the loop variable; with several matching rows the last one's
                ' code and name win.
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

    Private Sub txt_int_gelirgider_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_gelirgider_id.TextChanged
        Try
            Dim sorgu As String

            ' This query has no hareket_id, so the grid row alone cannot fill the hareket combo;
            ' the click handler refetches instead. A parse failure leaves the grid showing its
            ' previous data.
            sorgu = "set dateformat dmy select gelirgider_id,makbuzno,makbuztarihi,islemturu,islemturu_id,firma_id,tutar,aciklama  from view_gelirgider where gelirgider_id=" & Integer.Parse(txt_int_gelirgider_id.Text) & ""

            dgv_tbl_kasaislem.DataSource = vtb.oku_tabloya(sorgu)

            ' Any column whose name contains "tutar" shows two decimals in Turkish format, for
            ' example 1234.5 becomes 1.234,50, right-aligned.
            For Each kolon As DataGridViewColumn In dgv_tbl_kasaislem.Columns

                If kolon.Name.Contains("tutar") Then
                    kolon.DefaultCellStyle.Format = "N2"
                    kolon.DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("tr-TR")
                    kolon.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgv_tbl_kasaislem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellClick
        Try


            ' Continues only when the current row's gelirgider_id cell holds a real value. With
            ' Or, both checks are always evaluated before the result is compared to False.
            If (dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value() Is Nothing Or IsDBNull(dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value)) = False Then

                Dim id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value
                Dim sorgu As String = "set dateformat dmy select gelirgider_id,makbuzno,makbuztarihi,islemturu,islemturu_id,hareket_id,firma_id,tutar,aciklama from view_gelirgider where gelirgider_id=" & id & ""
                dt = vtb.oku_tabloya(sorgu)
                dr = dt.Rows(0)
                ' The view returns at most the one row for this id, so the loop body runs once or
                ' not at all.
                For Each satir As DataRow In dt.Rows

                    ' Assigning the company id fires its TextChanged handler, which looks up and
                    ' fills the company code and name.
                    txt_int_firma_id.Text = satir("firma_id").ToString
                    txt_nva_makbuzno.Text = satir("makbuzno")
                    msk_dat_makbuztarihi.Text = satir("makbuztarihi")
                    vtb.tarihduzelt(msk_dat_makbuztarihi)
                    ddl_int_islemturu_id.SelectedValue = satir("islemturu_id")
                    ddl_int_hareket_id.SelectedValue = satir("hareket_id")
                    ' Displays the amount in Turkish format, for example 1500 becomes "1.500,00".
                    ' This formatted text is what a later save passes to the @tutar parameter.
                    txt_mny_tutar.Text = Convert.ToDecimal(satir("tutar")).ToString("N2", CultureInfo.GetCultureInfo("tr-TR"))
                    txt_nva_aciklama.Text = satir("aciklama")

                Next

            End If

        Catch ex As Exception
            lbluyari.Text = ex.Message


        End Try

    End Sub

    ''' <summary>
    ''' The date picker reads secim to learn which field should receive the chosen date.
    ''' </summary>
    Private Sub btnmakbuztarihsec_Click(sender As Object, e As EventArgs) Handles btnmakbuztarihsec.Click
        frmtarihsaat.secim.Text = "gelirmakbuztarihi"
        frmtarihsaat.Show()
    End Sub

    Private Sub btnmakbuznoolustur_Click(sender As Object, e As EventArgs) Handles btnmakbuznoolustur.Click
        Dim sira As Integer = 0
        Try
            Dim sorgu As String
            ' The next receipt number is the highest numeric makbuzno among islemturu_id=1 rows
            ' plus one; for example, a maximum of 41 gives 42. If any makbuzno in that set is not
            ' numeric, CONVERT fails and the message goes to lbluyari.
            sorgu = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_gelirgider where islemturu_id=1"
            dt = vtb.oku_tabloya(sorgu)
            dr = dt.Rows(0)
            ' With no matching rows MAX returns NULL, which becomes "" through ToString, so
            ' numbering starts at 1.
            If (String.IsNullOrEmpty(dr("makbuzno").ToString())) Then

                sira += 1

            Else

                For Each satir As DataRow In dt.Rows
                    sira = satir("makbuzno") + 1

                Next

            End If
            txt_nva_makbuzno.Text = sira

        Catch ex As Exception

            lbluyari.Text = ex.Message


            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then
            End If

        End Try

    End Sub

    Private Sub dgv_tbl_kasaislem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellContentClick

    End Sub

    Private Sub btncarikartac_Click(sender As Object, e As EventArgs) Handles btncarikartac.Click
        If childForm1 Is Nothing OrElse childForm1.IsDisposed Then
            childForm1 = New CompanyListForm
            childForm1.secim.Text = "gelirliste"
            childForm1.Show()

        Else
            ' Zaten açıksa, pencereyi öne getir (Bring To Front)
            If childForm1.WindowState = FormWindowState.Minimized Then
                childForm1.WindowState = FormWindowState.Normal
            End If
            childForm1.BringToFront()
            ' Focus almak için
            childForm1.Focus()
        End If

        ' Blanking the id makes its TextChanged parse fail silently, so the code and name boxes
        ' must be cleared here explicitly.
        txt_int_firma_id.Text = ""
        txt_nva_firmakodu.Text = ""
        txt_nva_firmaadi.Text = ""

    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' tahsilatkaydet does not rethrow; a failed save leaves its message in lbluyari and keeps
        ' the form open.
        tahsilatkaydet()
        ' A non-empty label means the save failed, so the form stays open with its data intact.
        If lbluyari.Text <> "" Then Exit Sub
        Me.Close()
        ' Reloads the list before showing it so the saved record appears.
        Frmlstgelirgider.gelirgidergoster()
        Frmlstgelirgider.Show()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' Normalised by vtb.tarihduzelt so the masked box accepts the current date's short form.
        msk_dat_makbuztarihi.Text = Now.ToShortDateString()
        vtb.tarihduzelt(msk_dat_makbuztarihi)
        ' An empty id makes the next save take the insert branch of tahsilatkaydet.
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
