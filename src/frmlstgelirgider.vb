' Lists income and expense receipts from view_gelirgider in a grid, with the income, expense and
' profit totals shown in three labels. The list can be filtered by date range, company name
' prefix, receipt number and operation type. The selected receipt can be opened in frmhrkgelir or
' frmhrkgider, deleted, printed, or opened in the report designer. The handlers share the
' form-level sql, dt and dr fields, and each call overwrites them. The single-control filters each
' query on their own control, while btnara_Click combines every criterion and recomputes the
' totals.
Option Strict Off
Imports System.Data.SqlClient

Public Class Frmlstgelirgider

    ''' <summary>
    ''' Used only on load to fill the operation type combo.
    ''' </summary>
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    ''' <summary>
    ''' Set by sorgula to the selected row's key. btnduzelt_Click and the double-click handler
    ''' declare a local id that hides this field.
    ''' </summary>
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    Dim sql As String
    Dim sr As String
    ''' <summary>
    ''' btnara_Click declares its own local sqlkriter, so this field is not used there.
    ''' </summary>
    Dim sqlkriter As String = ""

    ''' <summary>
    ''' Opens the expense form preset to operation type 2 and movement 2, with the next type-2
    ''' receipt number and today's date. The values are set after Show, so they come after anything
    ''' the target form's Load sets on first display.
    ''' </summary>
    Private Sub btnodeme_Click(sender As Object, e As EventArgs) Handles btnodeme.Click
        Me.Close()
        frmhrkgider.Show()
        frmhrkgider.ddl_int_islemturu_id.SelectedValue = 2
        frmhrkgider.ddl_int_hareket_id.SelectedValue = 2
        ' If numbering fails, the function shows its message and returns Nothing, which leaves the
        ' receipt box empty.
        frmhrkgider.txt_nva_makbuzno.Text = gelirgidermakbuznoolustur(2)
        frmhrkgider.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkgider.msk_dat_makbuztarihi)
    End Sub

    ''' <summary>
    ''' Loads every receipt, newest first, then fills the totals from the first row of view_kar. Any
    ''' error is swallowed, so an empty view_kar, where Rows(0) throws, leaves the labels as they
    ''' were.
    ''' </summary>
    Sub gelirgidergoster()
        Try
            sql = "select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama from view_gelirgider order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
            ' Columns whose name contains "tutar" get N2 format and right alignment. For numeric
            ' cells, CellFormatting supplies its own text and sets FormattingApplied, so in
            ' practice only the alignment shows.
            For Each sutun As DataGridViewColumn In dgv_tbl_kasaislem.Columns
                If sutun.Name.Contains("tutar") Then
                    sutun.DefaultCellStyle.Format = "N2"
                    sutun.DefaultCellStyle.FormatProvider = System.Globalization.CultureInfo.GetCultureInfo("tr-TR")
                    sutun.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next
            sql = "select * from view_kar  "
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            lbltopgelir.Text = (dr.Item("gelir"))
            lbltopgider.Text = (dr.Item("gider"))
            lbltopkar.Text = (dr.Item("kar"))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The combo is filled before the list loads. Filling a bound combo can raise
    ''' SelectedIndexChanged and run that filter, so gelirgidergoster runs last and what shows after
    ''' load is the full list and the view_kar totals.
    ''' </summary>
    Private Sub Frmlstgelirgider_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        opr1.combo_doldur(ddl_int_islemturu_id, operator1.combotip.islemturu, 0, 0)
        gelirgidergoster()
    End Sub

    ''' <summary>
    ''' Picks the edit form by islemturu_id: 1 and 3 open the income form, 2 opens the expense form,
    ''' and any other value does nothing. The id goes into the target's text box before Show. With
    ''' no current row, the error is swallowed silently.
    ''' </summary>
    Private Sub btnduzelt_Click(sender As Object, e As EventArgs) Handles btnduzelt.Click
        Try
            Dim id As Int32 = dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value
            Dim islemturuid As Int32 = dgv_tbl_kasaislem.CurrentRow.Cells("islemturu_id").Value
            If islemturuid = 1 Then
                frmhrkgelir.txt_int_gelirgider_id.Text = id
                Me.Close()
                frmhrkgelir.Show()
            End If
            If islemturuid = 2 Then
                frmhrkgider.txt_int_gelirgider_id.Text = id
                Me.Close()
                frmhrkgider.Show()
            End If
            If islemturuid = 3 Then
                frmhrkgelir.txt_int_gelirgider_id.Text = id
                Me.Close()
                frmhrkgelir.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected receipt with a parameterized command. The Finally block closes the
    ''' connection even when the delete fails, and the outer Catch shows the message, including the
    ''' error raised when no row is selected. The list and the totals are then reloaded.
    ''' </summary>
    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            lbluyari.Text = ""
            Dim cmd_spr As New SqlCommand
            cmd_spr.Connection = vtb.bag
            cmd_spr.CommandText = "delete from hrk_gelirgider where gelirgider_id=@gelirgider_id"
            cmd_spr.Parameters.Add("@gelirgider_id", SqlDbType.Int).Value = dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value
            cmd_spr.Connection.Open()
            Try
                cmd_spr.ExecuteNonQuery()
            Finally
                cmd_spr.Connection.Close()
            End Try
            gelirgidergoster()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Holds the same logic as the start-date handler, so a change in either box rebuilds the date
    ''' filter from both boxes. "  .  ." is the masked boxes' empty text. The cases are: start only
    ''' gives an exact date, end only gives everything up to the end, both empty gives no filter,
    ''' and both filled gives an inclusive range. Other criteria and the totals are not applied
    ''' here.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi1_TextChanged(sender As Object, e As EventArgs) Handles msk_dat_makbuztarihi1.TextChanged
        Try
            sql = ""
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and makbuztarihi='" & msk_dat_makbuztarihi.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and makbuztarihi  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and makbuztarihi>='" & msk_dat_makbuztarihi.Text & "' and makbuztarihi<='" & msk_dat_makbuztarihi1.Text & "'"
            End If
            ' "set dateformat dmy" makes SQL Server read the dd.mm.yyyy strings day first. A
            ' partly typed date is not the empty text, so it reaches the query, and the resulting
            ' conversion error appears in lbluyari.
            sql = "set dateformat dmy select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama  from view_gelirgider where 1=1  " & sql & " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the date filter when the start box changes, in the same four cases as the end-date
    ''' handler.
    ''' </summary>
    Private Sub msk_dat_makbuztarihi_TextChanged(sender As Object, e As EventArgs) Handles msk_dat_makbuztarihi.TextChanged
        Try
            sql = ""
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and makbuztarihi='" & msk_dat_makbuztarihi.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and makbuztarihi  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
            End If
            If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
                sql = " and 1=1 "
            End If
            If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
                sql = " and makbuztarihi>='" & msk_dat_makbuztarihi.Text & "' and makbuztarihi<='" & msk_dat_makbuztarihi1.Text & "'"
            End If
            sql = "set dateformat dmy select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama  from view_gelirgider where 1=1  " & sql & " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Sets the date picker's secim to the key for this list's start date before showing it.
    ''' </summary>
    Private Sub btnkasatarihsec_Click(sender As Object, e As EventArgs) Handles btnkasatarihsec.Click
        frmtarihsaat.secim.Text = "gelirgiderlistemakbuztarihi"
        frmtarihsaat.Show()
    End Sub

    ''' <summary>
    ''' Same as the start-date picker button, but with the key for the end date.
    ''' </summary>
    Private Sub btnsontarihsec_Click(sender As Object, e As EventArgs) Handles btnsontarihsec.Click
        frmtarihsaat.secim.Text = "gelirgiderlistemakbuztarihi1"
        frmtarihsaat.Show()
    End Sub


    ''' <summary>
    ''' Filters by company name prefix: typing Ak produces firmaadi like 'Ak%'. Quotes are doubled
    ''' so a name such as O'Neil stays inside the literal. Only this criterion is applied, the
    ''' totals are left unchanged, and errors are swallowed.
    ''' </summary>
    Private Sub txt_nva_cariadi_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_cariadi.TextChanged
        Try
            sql = ""
            Dim yildizkarakteri As String = "%"
            If txt_nva_cariadi.Text <> "" Then
                sql = " and firmaadi like '" & txt_nva_cariadi.Text.Replace("'", "''") & yildizkarakteri & "'"
            End If
            sql = "set dateformat dmy select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama  from view_gelirgider where 1=1  " & sql & " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds a query for the selected record only, so the report and designer receive one receipt.
    ''' With no current row the error goes to the caller, which shows it.
    ''' </summary>
    Public Function sorgula()
        Try
            id = dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value
            sql = ""
            sql = sql & "set dateformat dmy select * from view_gelirgider where gelirgider_id=" & id
            Return sql
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Skips rows whose id is Nothing or DBNull, such as the grid's new-row line. Unlike
    ''' btnduzelt_Click, this routes by hareket_id: 1 opens the income form and 2 the expense form.
    ''' </summary>
    Private Sub dgv_tbl_kasaislem_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellDoubleClick
        Try
            If dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value Is Nothing Or IsDBNull(dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value) Then

            Else
                Dim id As Int32 = dgv_tbl_kasaislem.CurrentRow.Cells("gelirgider_id").Value
                Dim hareketid As Int32 = dgv_tbl_kasaislem.CurrentRow.Cells("hareket_id").Value
                If hareketid = 1 Then
                    frmhrkgelir.txt_int_gelirgider_id.Text = id
                    Me.Close()
                    frmhrkgelir.Show()
                End If
                If hareketid = 2 Then
                    frmhrkgider.txt_int_gelirgider_id.Text = id
                    Me.Close()
                    frmhrkgider.Show()
                End If
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Filters by exact receipt number on its own. No dateformat is set because no date is
    ''' compared.
    ''' </summary>
    Private Sub txt_nva_makbuzno_TextChanged(sender As Object, e As EventArgs) Handles txt_nva_makbuzno.TextChanged
        Try
            sql = ""
            If txt_nva_makbuzno.Text <> "" Then
                sql = " and makbuzno='" & txt_nva_makbuzno.Text.Replace("'", "''") & "'"
            End If
            sql = "select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama  from view_gelirgider where 1=1  " & sql & " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filters by the combo's display text against the islemturu column, then recomputes the totals
    ''' with the same criterion. When the text is empty, both queries cover all rows.
    ''' </summary>
    Private Sub ddl_int_islemturu_id_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ddl_int_islemturu_id.SelectedIndexChanged
        Try
            sql = ""
            If ddl_int_islemturu_id.Text <> "" Then
                sql = " and islemturu='" & ddl_int_islemturu_id.Text.Replace("'", "''") & "'"
            End If
            sql = "select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama  from view_gelirgider where 1=1  " & sql & " order by makbuztarihi desc"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
            sql = ""
            If ddl_int_islemturu_id.Text <> "" Then
                sql = " and islemturu='" & ddl_int_islemturu_id.Text.Replace("'", "''") & "'"
            End If
            ' Profit is computed in SQL. For example, income 1500 and expense 400 give Kar 1100.
            ' The alias Kar is later read as "kar", which works because DataTable column lookup
            ' ignores case when only one column matches.
            sql = "SELECT        ISNULL(SUM(CASE WHEN hareket_id = 1 THEN tutar END), 0) AS gelir, ISNULL(SUM(CASE WHEN hareket_id = 2 THEN tutar END), 0) AS gider, ISNULL(SUM(CASE WHEN hareket_id = 1 THEN tutar END), 0) 
                         - ISNULL(SUM(CASE WHEN hareket_id = 2 THEN tutar END), 0) AS Kar
            FROM            view_gelirgider where 1=1" & sql
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            lbltopgelir.Text = (dr.Item("gelir"))
            lbltopgider.Text = (dr.Item("gider"))
            lbltopkar.Text = (dr.Item("kar"))
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Shows tutar values as Turkish currency, so 1234.5 becomes "1.234,50 ₺". Nothing and DBNull
    ''' fail the IsNumeric test and keep the grid's default formatting.
    ''' </summary>
    Private Sub dgv_tbl_kasaislem_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgv_tbl_kasaislem.CellFormatting
        Dim colName As String = dgv_tbl_kasaislem.Columns(e.ColumnIndex).Name

        If colName.Contains("tutar") Then
            If e.Value IsNot Nothing AndAlso IsNumeric(e.Value) Then
                Dim ci As New System.Globalization.CultureInfo("tr-TR")
                Dim para As Decimal = Convert.ToDecimal(e.Value)
                e.Value = para.ToString("#,##0.00", ci) & " ₺"
                e.FormattingApplied = True
            End If
        End If
    End Sub

    Private Sub btnrapor_Click(sender As Object, e As EventArgs) Handles btnrapor.Click
        Try
            ' The adapter opens and closes the connection itself, filling one table with the
            ' single receipt from sorgula.
            Dim da As New SqlDataAdapter(sorgula, vtb.bag)
            Dim ds As New DataSet
            da.Fill(ds)

            Dim repform As New FastReport.Report
            repform.RegisterData(ds)
            ' The report layout is read from a fixed path on the local disk.
            repform.Load("c:\data\aidatrapor\rpgelirgider.frx")
            repform.AutoFillDataSet = True
            repform.Show()
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Opens the report designer on the same one-receipt data set. If no row is selected, sorgula
    ''' rethrows and the message appears in lbluyari.
    ''' </summary>
    Sub tasarla()
        Try
            Dim da As New SqlDataAdapter(sorgula, vtb.bag)
            Dim ds As New DataSet
            da.Fill(ds)

            Dim repform As New FastReport.Report
            repform.RegisterData(ds)
            repform.Design(True)
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btntasarla_Click(sender As Object, e As EventArgs) Handles btntasarla.Click
        tasarla()
    End Sub

    ''' <summary>
    ''' Each assignment fires that control's TextChanged or SelectedIndexChanged handler, which
    ''' reruns its own query. The list therefore ends up unfiltered once all the boxes are cleared.
    ''' </summary>
    Private Sub btntemizle_Click(sender As Object, e As EventArgs) Handles btntemizle.Click
        txt_nva_makbuzno.Text = ""
        msk_dat_makbuztarihi.Text = "  .  ."
        msk_dat_makbuztarihi1.Text = "  .  ."
        txt_nva_cariadi.Text = ""
        vtb.tarihduzelt(msk_dat_makbuztarihi)
        vtb.tarihduzelt(msk_dat_makbuztarihi1)
        ddl_int_islemturu_id.SelectedValue = 0
        ' On Mono a bound combo cleared from a later item lands on the first one; again clears it.
        ddl_int_islemturu_id.SelectedValue = 0
        txt_nva_makbuzno.Focus()
    End Sub

    ''' <summary>
    ''' The wildcard that btnara_Click appends to the company name for a prefix match.
    ''' </summary>
    Dim Str As String = "%"
    ''' <summary>
    ''' ANDs together the name prefix, the operation type and the same four date cases used by the
    ''' date handlers, then sums income and expense under the same criteria. Unlike the other filter
    ''' handlers, it has no Try block.
    ''' </summary>
    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Dim sqlkriter As String = ""
        If txt_nva_cariadi.Text <> "" Then
            sqlkriter = sqlkriter & " and firmaadi like '" & txt_nva_cariadi.Text.Replace("'", "''") & Str & "'"
        End If
        If ddl_int_islemturu_id.Text <> "" Then
            sqlkriter = sqlkriter & " and islemturu='" & ddl_int_islemturu_id.Text.Replace("'", "''") & "'"
        End If
        If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
            sqlkriter = sqlkriter & " and makbuztarihi='" & msk_dat_makbuztarihi.Text & "' "
        End If
        If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
            sqlkriter = sqlkriter & " and makbuztarihi  between '01.01.1900' and  '" & msk_dat_makbuztarihi1.Text & "' "
        End If
        If msk_dat_makbuztarihi.Text = "  .  ." And msk_dat_makbuztarihi1.Text = "  .  ." Then
            sqlkriter = sqlkriter & " and 1=1 "
        End If
        If msk_dat_makbuztarihi.Text <> "  .  ." And msk_dat_makbuztarihi1.Text <> "  .  ." Then
            sqlkriter = sqlkriter & " and makbuztarihi>='" & msk_dat_makbuztarihi.Text & "' and makbuztarihi<='" & msk_dat_makbuztarihi1.Text & "'"
        End If
        sql = "set dateformat dmy select gelirgider_id,hareket_id,makbuztarihi,makbuzno,islemturu,islemturu_id,firma_id,firmaadi,tutar,aciklama  from view_gelirgider where 1=1  " & sqlkriter & " order by makbuztarihi desc"
        dt = vtb.oku_tabloya(sql)
        dgv_tbl_kasaislem.DataSource = dt

        sql = "set dateformat dmy SELECT ISNULL(SUM(CASE WHEN hareket_id = 1 THEN tutar END),0) AS gelir,ISNULL(SUM(CASE WHEN hareket_id = 2 THEN tutar END),0) AS gider FROM  view_gelirgider where 1=1 " & sqlkriter
        dt = vtb.oku_tabloya(sql)
        dr = dt.Rows(0)
        lbltopgelir.Text = (dr.Item("gelir"))
        lbltopgider.Text = (dr.Item("gider"))
        ' With Option Strict Off, the two label texts are converted to numbers for the
        ' subtraction. For example, "1500" minus "400" shows 1100.
        lbltopkar.Text = lbltopgelir.Text - lbltopgider.Text
    End Sub

    ''' <summary>
    ''' Returns one more than the highest numeric receipt number for the given operation type. If
    ''' the maximum is 41, the result is 42. With no receipts of that type, MAX yields NULL, whose
    ''' text is empty, so the result is 1. Without an As clause, the Integer is returned as Object.
    ''' </summary>
    Public Function gelirgidermakbuznoolustur(ByVal kasaislemturu As Integer)
        Dim sira As Integer = 0
        Try
            ' CONVERT(int, makbuzno) fails if any stored receipt number for this type is not
            ' numeric. The Catch then shows the error and ends the function without a Return, so
            ' the caller gets Nothing.
            Dim sorgu As String = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_gelirgider where islemturu_id=" & kasaislemturu.ToString
            dt = vtb.oku_tabloya(sorgu)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr.Item("makbuzno").ToString) Then
                sira = sira + 1
            Else
                ' The aggregate query returns exactly one row, so this loop runs once.
                For Each satir As DataRow In dt.Rows
                    sira = satir.Item("makbuzno") + 1
                Next
            End If
            Return sira
        Catch ex As Exception
            If ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı." Then
            End If
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirrors btnodeme_Click for income: operation type 1, movement 1, and the next type-1 receipt
    ''' number on the income form.
    ''' </summary>
    Private Sub btntahsilat_Click(sender As Object, e As EventArgs) Handles btntahsilat.Click
        Me.Close()
        frmhrkgelir.Show()
        frmhrkgelir.ddl_int_islemturu_id.SelectedValue = 1
        frmhrkgelir.ddl_int_hareket_id.SelectedValue = 1
        frmhrkgelir.txt_nva_makbuzno.Text = gelirgidermakbuznoolustur(1)
        frmhrkgelir.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkgelir.msk_dat_makbuztarihi)
    End Sub
End Class
