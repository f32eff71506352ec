' Records dues receipts: a new receipt is inserted into hrk_aidat with a matching row in
' hrk_gelirgider, and an existing one (when txt_int_aidat_id holds its id) is updated in hrk_aidat
' alone. Setting txt_int_aidat_id or txt_int_daire_id fires TextChanged handlers that query the
' database and fill the grid or the name boxes, so assigning those boxes has side effects. Save
' runs aidatkaydet then tahsilatkaydet, and each reports failure only by writing to lbluyari,
' which btnkaydet_Click reads to decide whether to go on. A checkbox adds a 5% per month late fee,
' keeping the pre-fee amount in orijinalTutar so it can be restored.
Imports System.Data.SqlClient
Imports System.Globalization

Public Class frmhrkaidat
    Dim opr1 As New operator1
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt and dr are shared by the grid click handler and the receipt number button; each call
    ''' overwrites them.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' dtcari and drcari belong to the daire id handler alone.
    ''' </summary>
    Dim dtcari As DataTable
    Dim dr As DataRow
    Dim drcari As DataRow
    ''' <summary>
    ''' Keeps one list window per form; the button reuses it and creates a new one only when none
    ''' exists or it was disposed.
    ''' </summary>
    Private childForm1 As ApartmentListForm = Nothing
    Private gecikmeUygulandi As Boolean = False
    ''' <summary>
    ''' The amount before the late fee: -1 until the box is first checked, and captured again each
    ''' time it is checked.
    ''' </summary>
    Private orijinalTutar As Decimal = -1D


    ''' <summary>
    ''' Inserts only when txt_int_aidat_id is empty and otherwise does nothing, leaving the update
    ''' to tahsilatkaydet. Text values go into typed parameters and are converted when the command
    ''' runs, so an unparseable date, id or amount throws, and the message ends up in lbluyari.
    ''' </summary>
    Public Sub aidatkaydet()
        Try

            If txt_int_aidat_id.Text = "" Then
                lbluyari.Text = ""
                Dim mysqlkomut As New SqlClient.SqlCommand
                lbluyari.Text = ""
                mysqlkomut.Connection = vtb.bag
                mysqlkomut.CommandText = "set dateformat dmy insert into hrk_aidat(makbuzno,makbuztarihi,yil_id,ay_id,daire_id,tutar,aciklama) values(@makbuzno,@makbuztarihi,@yil_id,@ay_id,@daire_id,@tutar,@aciklama)"
                mysqlkomut.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
                mysqlkomut.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
                mysqlkomut.Parameters.Add("@yil_id", SqlDbType.Int).Value = ddl_int_yil_id.SelectedValue
                mysqlkomut.Parameters.Add("@ay_id", SqlDbType.Int).Value = ddl_int_ay_id.SelectedValue
                mysqlkomut.Parameters.Add("@daire_id", SqlDbType.Int).Value = txt_int_daire_id.Text
                mysqlkomut.Parameters.Add("@tutar", SqlDbType.Float).Value = txt_mny_tutar.Text
                mysqlkomut.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
                ' The Finally below closes the shared vtb.bag connection even when the insert
                ' throws, so the next command can open it again instead of failing on an already
                ' open connection.
                mysqlkomut.Connection.Open()
                Try
                    mysqlkomut.ExecuteNonQuery()
                Finally
                    mysqlkomut.Connection.Close()
                End Try

            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' For a new receipt it inserts the income row with the fixed values 3 and 1 for islemturu_id
    ''' and hareket_id. For an existing receipt it calls aidatguncelle and writes no income row.
    ''' </summary>
    Public Sub tahsilatkaydet()
        Try

            If txt_int_aidat_id.Text = "" Then
                lbluyari.Text = ""
                Dim mysqlkomut As New SqlClient.SqlCommand
                lbluyari.Text = ""
                mysqlkomut.Connection = vtb.bag
                mysqlkomut.CommandText = "set dateformat dmy insert into hrk_gelirgider(makbuzno,makbuztarihi,islemturu_id,hareket_id,tutar,aciklama) values(@makbuzno,@makbuztarihi,@islemturu_id,@hareket_id,@tutar,@aciklama)"
                mysqlkomut.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
                mysqlkomut.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
                mysqlkomut.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = 3
                mysqlkomut.Parameters.Add("@hareket_id", SqlDbType.Int).Value = 1
                mysqlkomut.Parameters.Add("@tutar", SqlDbType.Float).Value = txt_mny_tutar.Text
                mysqlkomut.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
                mysqlkomut.Connection.Open()
                Try
                    mysqlkomut.ExecuteNonQuery()
                Finally
                    mysqlkomut.Connection.Close()
                End Try

            Else
                aidatguncelle()
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites every column of the hrk_aidat row whose id is in txt_int_aidat_id, so that box
    ''' must hold an integer or the command throws and lbluyari gets the message.
    ''' </summary>
    Public Sub aidatguncelle()

        Try
            lbluyari.Text = ""
            Dim mysqlkomut As New SqlClient.SqlCommand
            mysqlkomut.Connection = vtb.bag
            mysqlkomut.CommandText = "set dateformat dmy update hrk_aidat set makbuzno=@makbuzno,makbuztarihi=@makbuztarihi,yil_id=@yil_id,ay_id=@ay_id,daire_id=@daire_id,tutar=@tutar,aciklama=@aciklama where aidat_id=@aidat_id "
            mysqlkomut.Parameters.Add("@makbuzno", SqlDbType.NVarChar).Value = txt_nva_makbuzno.Text
            mysqlkomut.Parameters.Add("@makbuztarihi", SqlDbType.Date).Value = msk_dat_makbuztarihi.Text
            mysqlkomut.Parameters.Add("@yil_id", SqlDbType.Int).Value = ddl_int_yil_id.SelectedValue
            mysqlkomut.Parameters.Add("@ay_id", SqlDbType.Int).Value = ddl_int_ay_id.SelectedValue
            mysqlkomut.Parameters.Add("@daire_id", SqlDbType.Int).Value = txt_int_daire_id.Text
            mysqlkomut.Parameters.Add("@tutar", SqlDbType.Float).Value = txt_mny_tutar.Text
            mysqlkomut.Parameters.Add("@aciklama", SqlDbType.NVarChar).Value = txt_nva_aciklama.Text
            mysqlkomut.Parameters.Add("@aidat_id", SqlDbType.Int).Value = txt_int_aidat_id.Text
            mysqlkomut.Connection.Open()
            Try
                mysqlkomut.ExecuteNonQuery()
            Finally
                mysqlkomut.Connection.Close()
            End Try
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
    ''' <summary>
    ''' Must run before the Load handler assigns year and month, because those assignments need the
    ''' combo items to exist.
    ''' </summary>
    Public Sub doldur()
        With opr1
            .combo_doldur(ddl_int_yil_id, operator1.combotip.Year, 0, 0)
            .combo_doldur(ddl_int_ay_id, operator1.combotip.Month2, 0, 0)
        End With
    End Sub
    Private Sub frmhrkaidat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        doldur()
        ' Year is matched by display text and month by value, so the current month is selected by
        ' its number.
        ddl_int_yil_id.Text = Date.Now.Year
        ddl_int_ay_id.SelectedValue = Date.Now.Month
    End Sub

    Private Sub txt_int_firma_id_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub btnkasaliste_Click(sender As Object, e As EventArgs) Handles btnkasaliste.Click
        Me.Close()
        Frmlstaidat.Show()
    End Sub

    ''' <summary>
    ''' CInt turns the text into an integer before it is joined into the query. Empty or non-numeric
    ''' text, as after btnyeni clears the box, throws here, and the empty Catch leaves the grid as
    ''' it was.
    ''' </summary>
    Private Sub txt_int_aidat_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_aidat_id.TextChanged
        Try
            Dim sorgu As String
            sorgu = "set dateformat dmy select aidat_id,makbuzno,makbuztarihi,yil_id,ay_id,daire_id,daireno,tutar,aciklama  from view_aidat where aidat_id=" & CInt(txt_int_aidat_id.Text)

            dgv_tbl_kasaislem.DataSource = vtb.oku_tabloya(sorgu)
            'tutar kolonu sayı formatı
            For Each col As DataGridViewColumn In dgv_tbl_kasaislem.Columns
                ' Any column whose name contains "tutar" shows two decimals in Turkish style, e.g.
                ' 1234.5 displays as 1.234,50.
                If col.Name.Contains("tutar") Then
                    col.DefaultCellStyle.Format = "N2"       ' binlik ayraç + ondalık
                    col.DefaultCellStyle.FormatProvider = CultureInfo.GetCultureInfo("tr-TR")
                    col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads the clicked receipt from view_aidat by its aidat_id and copies it into the edit
    ''' fields. Rows with no id are ignored. Setting txt_int_daire_id fires its own lookup, and the
    ''' lines that follow then overwrite daireno, ad and soyad with the view's values.
    ''' </summary>
    Private Sub dgv_tbl_kasaislem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellClick

        Try
            Dim idilk As Integer
            If dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value Is Nothing Or IsDBNull(dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value) Then
                Exit Sub
            End If
            idilk = dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value
            Dim sorgu As String
            sorgu = "set dateformat dmy select aidat_id,makbuzno,makbuztarihi,yil_id,ay_id,daire_id,ad,soyad,daireno,tutar,aciklama  from view_aidat where aidat_id=" & idilk & ""
            dt = vtb.oku_tabloya(sorgu)
            ' Throws when the view returns no row for the id, and the message goes to lbluyari.
            dr = dt.Rows(0)
            For Each dr As DataRow In dt.Rows
                txt_int_daire_id.Text = dr("daire_id").ToString
                txt_nva_makbuzno.Text = dr("makbuzno")
                msk_dat_makbuztarihi.Text = dr("makbuztarihi")
                txt_nva_daireno.Text = dr("daireno")
                txt_nva_ad.Text = dr("ad")
                txt_nva_soyad.Text = dr("soyad")
                vtb.tarihduzelt(msk_dat_makbuztarihi)
                ddl_int_yil_id.SelectedValue = dr("yil_id")
                ddl_int_ay_id.SelectedValue = dr("ay_id")
                ' Reformats the amount for display, e.g. 1500 becomes 1.500,00.
                txt_mny_tutar.Text = Convert.ToDecimal(dr("tutar")).ToString("N2", System.Globalization.CultureInfo.GetCultureInfo("tr-TR"))
                txt_nva_aciklama.Text = dr("aciklama")
            Next
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnmakbuztarihsec_Click(sender As Object, e As EventArgs) Handles btnmakbuztarihsec.Click
        frmtarihsaat.secim.Text = "aidatmakbuztarihi"
        frmtarihsaat.Show()
    End Sub

    ''' <summary>
    ''' The next receipt number is the largest numeric makbuzno plus one, e.g. 41 gives 42. On an
    ''' empty table MAX returns a single NULL row, whose empty text gives 1. If any stored makbuzno
    ''' is not numeric, CONVERT fails and only lbluyari changes.
    ''' </summary>
    Private Sub btnmakbuznoolustur_Click(sender As Object, e As EventArgs) Handles btnmakbuznoolustur.Click
        Dim mkbz As Integer = 0
        Try
            Dim sorgu As String
            sorgu = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_aidat"
            dt = vtb.oku_tabloya(sorgu)
            dr = dt.Rows(0)

            If String.IsNullOrEmpty(dr("makbuzno").ToString()) Then
                mkbz = mkbz + 1
            Else
                For Each dr As DataRow In dt.Rows
                    mkbz = CInt(dr("makbuzno")) + 1
                Next
            End If

            txt_nva_makbuzno.Text = mkbz

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub dgv_tbl_kasaislem_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellContentClick

    End Sub

    ''' <summary>
    ''' The name boxes are cleared whether a new window opens or the existing one is brought
    ''' forward, so old names don't stay beside a daire that is about to change.
    ''' </summary>
    Private Sub btncarikartac_Click(sender As Object, e As EventArgs) Handles btncarikartac.Click

        If childForm1 Is Nothing OrElse childForm1.IsDisposed Then
            childForm1 = New ApartmentListForm()
            childForm1.secim.Text = "aidatliste"
            childForm1.Show()
        Else
            If childForm1.WindowState = FormWindowState.Minimized Then
                childForm1.WindowState = FormWindowState.Normal
            End If
            childForm1.BringToFront() ' üstte göster
            childForm1.Focus()        ' odak ver
        End If

        txt_nva_daireno.Text = ""
        txt_nva_ad.Text = ""
        txt_nva_soyad.Text = ""

    End Sub

    ''' <summary>
    ''' Fills daireno, ad and soyad from tbl_daire for the id in the box. Empty or non-numeric text,
    ''' or an id with no row, throws before any box is touched, and the empty Catch leaves them
    ''' unchanged.
    ''' </summary>
    Private Sub txt_int_daire_id_TextChanged(sender As Object, e As EventArgs) Handles txt_int_daire_id.TextChanged
        Try
            Dim sorgu As String
            sorgu = "select * from tbl_daire where daire_id=" & CInt(txt_int_daire_id.Text)
            dtcari = vtb.oku_tabloya(sorgu)
            drcari = dtcari.Rows(0)

            If drcari("daire_id") Is Nothing Then
                Exit Sub
            End If
            'ezme var
            For Each drcari In dtcari.Rows
                txt_nva_daireno.Text = drcari("daireno")
                txt_nva_ad.Text = drcari("ad")
                txt_nva_soyad.Text = drcari("soyad")
            Next


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checking adds the fee to the current amount and unchecking writes back the amount captured
    ''' at the last check, so any edit made while checked is lost. Text that does not parse under
    ''' the current culture counts as 0.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

        Dim tutar As Decimal
        If Not Decimal.TryParse(txt_mny_tutar.Text, tutar) Then
            tutar = 0D
        End If

        ' Her işaretlemede orijinali yakala
        If CheckBox1.Checked Then
            orijinalTutar = tutar
        End If

        If CheckBox1.Checked Then
            ' UYGULA: aktifle
            Dim simdi As Date = Date.Now
            ' Months late are counted from the selected year and month to now. For example, a
            ' month three months back gives 3, so an amount of 1000 gets 1000 × 0.05 × 3 = 150 and
            ' becomes 1150.00.
            Dim aySayisi As Integer =
          (simdi.Year - CInt(ddl_int_yil_id.Text)) * 12 +
          (simdi.Month - CInt(ddl_int_ay_id.SelectedValue))
            ' A selected period later than now would give a negative count, so it is clamped to
            ' zero and no negative fee is applied.
            If aySayisi < 0 Then aySayisi = 0


            Dim oran As Decimal = 5D
            Dim gecikmeBedeli As Decimal = (orijinalTutar * (oran / 100D)) * aySayisi
            Dim yeniTutar As Decimal = orijinalTutar + gecikmeBedeli

            ' Görsel
            txt_mny_tutar.Text = yeniTutar.ToString()


        Else
            ' KALDIR: pasife alınca orijinali geri yaz
            txt_mny_tutar.Text = orijinalTutar.ToString()


        End If

    End Sub

    Private Sub txt_nva_daireno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_daireno.TextChanged

    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' Order matters here. For a new payment, both subs insert a row. For an existing payment,
        ' aidatkaydet skips and tahsilatkaydet updates, so each case writes only once. A failed
        ' step leaves its message in lbluyari, stops the save and keeps the form open.
        lbluyari.Text = ""
        aidatkaydet()
        If lbluyari.Text <> "" Then Exit Sub
        tahsilatkaydet()
        If lbluyari.Text <> "" Then Exit Sub
        ' The list form is refreshed with aidatgoster before being shown so it includes the row
        ' just saved.
        Me.Close()
        Frmlstaidat.aidatgoster()
        Frmlstaidat.Show()

    End Sub

    ''' <summary>
    ''' Clearing txt_int_aidat_id makes the next save an insert, and its TextChanged handler fails
    ''' quietly on the empty text. txt_int_daire_id, CheckBox1 and orijinalTutar keep their previous
    ''' values.
    ''' </summary>
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(msk_dat_makbuztarihi)
        txt_int_aidat_id.Text = ""
        txt_nva_makbuzno.Text = ""

        txt_nva_daireno.Text = ""
        txt_nva_soyad.Text = ""
        txt_nva_ad.Text = ""
        txt_mny_tutar.Text = 0
        txt_nva_aciklama.Text = ""
        msk_dat_makbuztarihi.Focus()
    End Sub
End Class
