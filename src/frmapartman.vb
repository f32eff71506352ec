' An MDI main window whose menu items open child forms, and three of whose items prefill an entry
' form with the next receipt number and today's date. The two numbering functions share the
' form-level dt and dr fields, and each call overwrites them. Handlers that prefill a form show it
' first and then set its controls through that form's default instance.
Imports FastReport
Public Class frmapartman
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim dr As DataRow
    Dim dr2 As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim dt2 As DataTable
    Private Sub menustok_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub frmapartman_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ToolStripMenuItem2_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        frmdaire.MdiParent = Me
        frmdaire.Show()
    End Sub

    Private Sub CariKayıtToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CariKayıtToolStripMenuItem.Click
        frmfirma.MdiParent = Me
        frmfirma.Show()
    End Sub

    Private Sub KullanıcıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KullanıcıToolStripMenuItem.Click
        frmkullanici.MdiParent = Me
        frmkullanici.Show()
    End Sub

    ''' <summary>
    ''' Returns one more than the highest makbuzno in hrk_aidat, read as an integer. For example, a
    ''' stored maximum of 41 gives 42. If the query or conversion throws, the message is shown and
    ''' the function returns Nothing, because the Catch path has no Return.
    ''' </summary>
    Public Function aidatmakbuznoolustur(kasaislemturu As Integer)
        Dim makbuzno As Integer = 0
        Try
            Dim sql As String = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_aidat "
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            ' MAX over an empty table still yields one row, holding NULL. The DBNull converts to
            ' an empty string, so the first receipt gets number 1.
            If String.IsNullOrEmpty(dr.Item("makbuzno").ToString) Then
                makbuzno += 1
            Else
                ' The aggregate query returns a single row, so this loop assigns makbuzno exactly
                ' once.
                For Each row As DataRow In dt.Rows
                    makbuzno = CInt(row("makbuzno")) + 1
                Next
            End If
            Return makbuzno
        Catch ex As Exception
            If (ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı.") Then

            End If
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' This form gets no MdiParent, so it opens as a separate window rather than a child of this
    ''' one. The Integer result is converted implicitly to text for the TextBox.
    ''' </summary>
    Private Sub ÜyeTakipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÜyeTakipToolStripMenuItem.Click
        frmhrkaidat.Show()
        frmhrkaidat.txt_nva_makbuzno.Text = aidatmakbuznoolustur(1)
        frmhrkaidat.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkaidat.msk_dat_makbuztarihi)
    End Sub

    Private Sub GelirGiderListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GelirGiderListeToolStripMenuItem.Click
        Frmlstgelirgider.MdiParent = Me
        Frmlstgelirgider.Show()
    End Sub

    ''' <summary>
    ''' Both dropdowns are set to 2 and the number is drawn only from rows with islemturu_id 2. Type
    ''' 1 and type 2 entries therefore keep independent receipt sequences.
    ''' </summary>
    Private Sub ÜyeHesapListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÜyeHesapListeToolStripMenuItem.Click
        frmhrkgider.Show()
        frmhrkgider.ddl_int_islemturu_id.SelectedValue = 2
        frmhrkgider.ddl_int_hareket_id.SelectedValue = 2
        frmhrkgider.txt_nva_makbuzno.Text = gelirgidermakbuznoolustur(2)
        frmhrkgider.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkgider.msk_dat_makbuztarihi)
    End Sub

    Private Sub ÜyeTakipListeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÜyeTakipListeToolStripMenuItem.Click
        Frmlstaidat.MdiParent = Me
        Frmlstaidat.Show()
    End Sub

    Private Sub İşlemTürüToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles İşlemTürüToolStripMenuItem.Click
        frmislemturu.MdiParent = Me
        frmislemturu.Show()
    End Sub

    ''' <summary>
    ''' Closes this window and then also closes frmgiris.
    ''' </summary>
    Private Sub ÇıkışToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÇıkışToolStripMenuItem.Click
        Me.Close()
        frmgiris.Close()
    End Sub

    Private Sub ÖdemeyenlerRaporToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÖdemeyenlerRaporToolStripMenuItem.Click
        rpodeme.MdiParent = Me
        rpodeme.Show()
    End Sub

    ''' <summary>
    ''' Works like aidatmakbuznoolustur, but the MAX is restricted to rows whose islemturu_id equals
    ''' the argument, which is appended to the SQL as its integer text. For example, if type 1 rows
    ''' hold 5 and 9, the result is 10.
    ''' </summary>
    Public Function gelirgidermakbuznoolustur(kasaislemturu As Integer)
        Dim makbuzno As Integer = 0
        Try
            Dim sql As String = "select MAX(CONVERT(int,makbuzno)) AS makbuzno from hrk_gelirgider where islemturu_id=" + kasaislemturu.ToString
            dt = vtb.oku_tabloya(sql)
            dr = dt.Rows(0)
            If String.IsNullOrEmpty(dr.Item("makbuzno").ToString) Then
                makbuzno += 1
            Else
                For Each row As DataRow In dt.Rows
                    makbuzno = CInt(row("makbuzno")) + 1
                Next
            End If
            Return makbuzno
        Catch ex As Exception
            If (ex.Message = "Nesne başvurusu bir nesnenin örneğine ayarlanmadı.") Then

            End If
            MessageBox.Show(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirrors the type 2 handler with value 1, but this form opens as an MDI child.
    ''' </summary>
    Private Sub ÜyeHesapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÜyeHesapToolStripMenuItem.Click
        frmhrkgelir.MdiParent = Me
        frmhrkgelir.Show()
        frmhrkgelir.ddl_int_islemturu_id.SelectedValue = 1
        frmhrkgelir.ddl_int_hareket_id.SelectedValue = 1
        frmhrkgelir.txt_nva_makbuzno.Text = gelirgidermakbuznoolustur(1)
        frmhrkgelir.msk_dat_makbuztarihi.Text = Now.ToShortDateString
        vtb.tarihduzelt(frmhrkgelir.msk_dat_makbuztarihi)
    End Sub
End Class
