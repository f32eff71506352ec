' Lists dues records from view_aidat in a grid and lets the user filter them, delete one, open one
' for editing, start a new receipt, or print or design a FastReport report. Each filter handler
' builds a SELECT string in the shared sql field, reads it through vtb.oku_tabloya into dt and
' rebinds the grid. The change handlers each apply only their own filter, while btnara combines
' every filter. Editing hands the selected aidat_id to frmhrkaidat through its textbox, closes
' this form and shows that one. sorgula supplies the single-record query that both report paths
' fill a DataSet from.
Imports System.Data.SqlClient
Imports FastReport
Public Class Frmlstaidat
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    ''' <summary>
    ''' Shared scratch query text, overwritten by every handler before use.
    ''' </summary>
    Dim sql, sr As String
    Dim sqlkriter As String = ""
    ''' <summary>
    ''' Wildcard appended to LIKE patterns so that name and flat-number searches match by prefix;
    ''' btnara reads it as Me.Str.
    ''' </summary>
    Dim Str As String = "%"
    Public Sub aidatgoster()
        Try
            ' Unfiltered listing, newest receipt first; it is also called after a delete, so any
            ' active filters are dropped.
            sql = "select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay,ay_id,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat order by makbuztarihi desc" 'sql sorgusunu dt  tablosuna ekliyor.dt tbalosunu da datagride yükler
            dt = vtb.oku_tabloya(sql) 'dt tablosuna aktarılsın.
            dgv_tbl_kasaislem.DataSource = dt
            ' Columns whose name contains "tutar" get two-decimal Turkish formatting and right
            ' alignment, so 1234.5 shows as 1.234,50.
            For Each col As DataGridViewColumn In dgv_tbl_kasaislem.Columns
                If col.Name.Contains("tutar") Then
                    col.DefaultCellStyle.Format = "N2"
                    col.DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("tr-TR")
                    col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub Frmlstaidat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fills the year and month combos before the first listing, so the filter lists are ready
        ' when the grid appears.
        opr1.combo_doldur(ddl_int_yil_id, operator1.combotip.Year, 0, 0)
        opr1.combo_doldur(ddl_int_ay_id, operator1.combotip.Month2, 0, 0)

        Call aidatgoster()

    End Sub

    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Try
            ' With no current row this throws, and the empty Catch ignores it, so the click does
            ' nothing.
            Dim aidat_id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value
            frmhrkaidat.txt_int_aidat_id.Text = aidat_id
            ' The id travels to frmhrkaidat only through its textbox, which is set before this
            ' form closes and the other is shown.
            Close()
            frmhrkaidat.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            lbluyari.Text = ""
            Dim sqlsil As New SqlCommand

            ' The delete runs straight away with no confirmation; the row to remove is the grid's
            ' current row.
            sqlsil.Connection = vtb.bag()
            sqlsil.CommandText = "delete from hrk_aidat where aidat_id=@aidat_id"
            sqlsil.Parameters.Add("@aidat_id", SqlDbType.Int).Value = dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value
            ' The inner Try closes the connection even when ExecuteNonQuery fails; the outer Catch
            ' then shows the error, and the grid is not reloaded.
            sqlsil.Connection.Open()
            Try
                sqlsil.ExecuteNonQuery()
            Finally
                sqlsil.Connection.Close()
            End Try
            Call aidatgoster()


        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub


    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles msk_dat_makbuztarihi1.TextChanged
        Try
            sql = ""

            ' "  .  ." is the masked box's text when nothing is typed. The four cases: only the
            ' start box filled gives equality with that day; only the end box gives everything
            ' from a fixed early bound up to it; neither gives no date limit; both give an
            ' inclusive range.
            If (msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  .") Then
                sql = " and makbuztarihi='" + msk_dat_makbuztarihi.Text + "' "
            End If
            If (msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  .") Then
                sql = " and makbuztarihi  between '01.01.1900' and  '" + msk_dat_makbuztarihi1.Text + "' "
            End If
            If (msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  .") Then
                sql = " and 1=1 "
            End If
            If (msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  .") Then
                sql = " and makbuztarihi>='" + msk_dat_makbuztarihi.Text + "' and makbuztarihi<='" + msk_dat_makbuztarihi1.Text + "'"
            End If
            ' set dateformat dmy makes SQL Server read the dotted strings as day.month.year. Only
            ' the date boxes count here; the name, flat, year and month filters are ignored.
            sql = "set dateformat dmy select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat where 1=1 " + sql + " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Same logic as the end-date handler, so that editing either box reruns the date filter; both
    ''' copies must be changed together.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles msk_dat_makbuztarihi.TextChanged
        Try
            sql = ""

            If (msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  .") Then
                sql = " and makbuztarihi='" + msk_dat_makbuztarihi.Text + "' "
            End If
            If (msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  .") Then
                sql = " and makbuztarihi  between '01.01.1900' and  '" + msk_dat_makbuztarihi1.Text + "' "
            End If
            If (msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  .") Then
                sql = " and 1=1 "
            End If
            If (msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  .") Then
                sql = " and makbuztarihi>='" + msk_dat_makbuztarihi.Text + "' and makbuztarihi<='" + msk_dat_makbuztarihi1.Text + "'"
            End If
            sql = "set dateformat dmy select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat where 1=1 " + sql + " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnkasatarihsec_Click(sender As Object, e As EventArgs) Handles btnkasatarihsec.Click
        ' The selector text tells frmtarihsaat which box is being picked: the start box here, the
        ' end box in the next handler.
        frmtarihsaat.secim.Text = "aidatlistemakbuztarihi"
        frmtarihsaat.Show()
    End Sub

    Private Sub btnsontarihsec_Click(sender As Object, e As EventArgs) Handles btnsontarihsec.Click
        frmtarihsaat.secim.Text = "aidatlistemakbuztarihi1"
        frmtarihsaat.Show()
    End Sub

    Private Sub txt_nva_adsoyad_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_adsoyad.TextChanged
        Try
            sql = ""
            ' This local Str hides the field of the same name but holds the same wildcard.
            Dim Str As String = "%"
            ' Matches the name and surname joined by one space, by prefix: typing Al becomes like
            ' 'Al%'. Doubling quotes keeps a name with an apostrophe inside the literal. Empty
            ' text lists every row.
            If txt_nva_adsoyad.Text <> "" Then sql = " where(ad + ' ' + Soyad) like '" + txt_nva_adsoyad.Text.Replace("'", "''") + Str + "'"
            sql = "select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat  " + sql + " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report query for the current grid row and stores that id in the field id; with no
    ''' current row the error is rethrown to btnrapor or tasarla, which show it.
    ''' </summary>
    Function sorgula()
        Try
            id = dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value 'ekledğimzi ya da seçitiğimiz kasa hareketinin ID'sini alır.
            sql = ""
            sql = sql + "set dateformat dmy select * from view_aidat where aidat_id=" & id
            Return sql
        Catch ex As Exception
            ' With no current row the error goes to the caller, which shows it.
            Throw
        End Try
    End Function

    Private Sub dgv_tbl_kasaislem_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellDoubleClick
        Try
            ' New or empty grid rows carry Nothing or DBNull in aidat_id; these are skipped so
            ' only a real record opens for editing.
            If dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value Is Nothing Or IsDBNull(dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value) = True Then
            Else
                Dim tahsilat_id As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("aidat_id").Value
                frmhrkaidat.txt_int_aidat_id.Text = tahsilat_id
                Close()
                frmhrkaidat.Show()
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub txt_nva_daireno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_daireno.TextChanged
        Try
            sql = ""

            If (txt_nva_daireno.Text <> "") Then
                ' Exact match on the flat number here, unlike btnara, which matches by prefix.
                ' Errors in this handler are swallowed without a message.
                sql = " and daireno='" + txt_nva_daireno.Text.Replace("'", "''") + "'"
            End If

            sql = "select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat where 1=1 " + sql + " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ddl_int_ay_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_ay_id.SelectedIndexChanged
        Try
            sql = ""

            If (ddl_int_ay_id.Text <> "") Then
                ' Filters on the month's display text in the ay column, not on ay_id, so the combo
                ' text must match the view's text exactly.
                sql = " and ay='" + ddl_int_ay_id.Text.Replace("'", "''") + "'"
            End If

            sql = "select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat where 1=1 " + sql + " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
        End Try
    End Sub

    Private Sub dgv_tbl_kasaislem_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv_tbl_kasaislem.CellFormatting
        Dim columnName As String = dgv_tbl_kasaislem.Columns(e.ColumnIndex).Name

        ' Runs for every painted cell. For numeric amount values it writes the text itself, for
        ' example 1234.5 becomes 1.234,50 ₺, and FormattingApplied stops the grid from also
        ' applying the N2 column style. Null or non-numeric values keep the default formatting.
        If columnName.Contains("tutar") Then
            If e.Value IsNot Nothing AndAlso IsNumeric(e.Value) Then
                Dim cultureTr As New Globalization.CultureInfo("tr-TR")
                Dim deger As Decimal = Convert.ToDecimal(e.Value)
                e.Value = deger.ToString("#,##0.00", cultureTr) & " ₺"
                e.FormattingApplied = True
            End If
        End If
    End Sub
    Private Sub btnrapor_Click(sender As Object, e As EventArgs) Handles btnrapor.Click
        Try
            ' The adapter opens and closes the connection itself during Fill; the DataSet holds
            ' only the one selected record.
            Dim adp As New SqlDataAdapter(sorgula(), vtb.bag) 'da sql kısmıdır.
            Dim ds As New DataSet
            adp.Fill(ds)
            Dim fr As New Report
            fr.RegisterData(ds)
            ' The report layout comes from a fixed disk path, so the report fails with a shown
            ' message if that file is absent.
            fr.Load("c:\data\aidatrapor\rpaidat.frx")
            fr.AutoFillDataSet = True
            fr.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Sub tasarla()
        Try
            Dim adp As New SqlDataAdapter(sorgula(), vtb.bag) 'da sql kısmıdır.
            Dim ds As New DataSet
            adp.Fill(ds)
            Dim fr As New Report
            fr.RegisterData(ds)
            ' Opens the FastReport designer on an empty report with the same single-record data
            ' registered; True is passed to Design.
            fr.Design(True)
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        Call tasarla()
    End Sub

    Private Sub ddl_int_yil_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_yil_id.SelectedIndexChanged
        Try
            sql = ""

            If (ddl_int_yil_id.Text <> "") Then
                sql = " and yil='" + ddl_int_yil_id.Text.Replace("'", "''") + "'"
            End If

            sql = "select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat where 1=1 " + sql + " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Dim str_sorgu As String = ""

        ' Combines every filter with AND: name and flat number by prefix LIKE, year and month by
        ' exact text. For example, name Al and flat 1 add like 'Al%' and daireno like '1%', which
        ' matches flats 1, 10 and 12.
        If txt_nva_adsoyad.Text <> "" Then str_sorgu = str_sorgu & " and (ad + ' ' + Soyad) like '" + txt_nva_adsoyad.Text.Replace("'", "''") + Me.Str + "'"
        If (ddl_int_yil_id.Text <> "") Then str_sorgu = str_sorgu & " and yil='" + ddl_int_yil_id.Text.Replace("'", "''") + "'"
        If (ddl_int_ay_id.Text <> "") Then str_sorgu = str_sorgu & " and ay='" + ddl_int_ay_id.Text.Replace("'", "''") + "'"
        If txt_nva_daireno.Text <> "" Then str_sorgu = str_sorgu & " and daireno like '" + txt_nva_daireno.Text.Replace("'", "''") + Me.Str + "'"
        ' Same four date cases as the date handlers. This handler has no Try, so a bad date or
        ' database error is not caught here.
        If (msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  .") Then
            str_sorgu &= " and makbuztarihi='" & msk_dat_makbuztarihi.Text & "' "
        End If
        If (msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  .") Then
            str_sorgu &= " and makbuztarihi  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
        End If
        If (msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  .") Then
            str_sorgu &= " and 1=1 "
        End If
        If (msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  .") Then
            str_sorgu &= " and makbuztarihi>='" & msk_dat_makbuztarihi.Text & "' and makbuztarihi<='" & msk_dat_makbuztarihi1.Text & "'"
        End If

        ' Every part added above starts with " and", so "where 1=1" lets any mix of them,
        ' including none, form valid SQL.
        str_sorgu = "set dateformat dmy select aidat_id,makbuztarihi,makbuzno,yil,yil_id,ay_id,ay,daire_id,blokno,kat,daireno,ad,soyad,tutar,aciklama from view_aidat where 1=1 " & str_sorgu & " order by makbuztarihi desc"

        dt = vtb.oku_tabloya(str_sorgu)
        dgv_tbl_kasaislem.DataSource = dt
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each cleared control may fire its own change handler, which reloads the grid with that
        ' single filter.
        txt_nva_adsoyad.Text = ""
        txt_nva_daireno.Text = ""
        ddl_int_ay_id.Text = ""
        ddl_int_yil_id.Text = ""
        msk_dat_makbuztarihi.Text = "  .  ."
        msk_dat_makbuztarihi1.Text = "  .  ."
    End Sub

    Private Sub msk_dat_makbuztarihi_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles msk_dat_makbuztarihi.MaskInputRejected

    End Sub
    Public Function aidatmakbuznoolustur(ByVal kasaislemturu As Integer)
        Dim snc As Integer = 0 'sayaç
        Dim sql As String
        Try
            ' The next receipt number is the largest numeric makbuzno plus one: a maximum of 57
            ' gives 58. CONVERT fails if any stored makbuzno is not numeric, and the Catch then
            ' shows the message.
            sql = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_aidat "
            ' This reuses the shared dt field; the grid keeps the table it was bound to earlier.
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)

            ' On an empty table MAX returns NULL, which becomes an empty string, so numbering
            ' starts at 1.
            If String.IsNullOrEmpty(dr.Item("makbuzno").ToString()) Then

                snc += 1
            Else
                ' The query returns one row, so the loop sets snc once.
                For Each row As DataRow In dt.Rows
                    snc = CInt(row.Item("makbuzno")) + 1
                Next

            End If

            Return snc
        Catch ex As System.Exception
            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then
            End If
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Private Sub btntahsilat_Click(sender As Object, e As EventArgs) Handles btntahsilat.Click
        Close()
        frmhrkaidat.Show()
        ' The receipt number and today's date are put into frmhrkaidat after it is shown;
        ' tarihduzelt then adjusts the masked date text.
        frmhrkaidat.txt_nva_makbuzno.Text = aidatmakbuznoolustur(1)
        frmhrkaidat.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkaidat.msk_dat_makbuztarihi)  'Tarih formatını düzelt veritabani sınıfından tarihduzelt fonkasından tarihi düzelt maskedtextbox textini düzeltir.


    End Sub
End Class
