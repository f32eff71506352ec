''' <summary>
''' Lists companies from tbl_firma in a grid and lets the user pick one to pass on to another form.
''' On load the grid is filled with every company. Each edit in txtara re-queries with a prefix
''' match on name or code and rebinds the grid. A cell click reads the row's firma_id and, depending
''' on secim.Text, hands it to the income or expense form, shows that form and closes this one. Any
''' error is shown in lbluyari.
''' </summary>
Public Class CompanyListForm
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    Dim sql As String
    Dim sr As String

    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    Private Sub dgv_tbl_malzemeliste_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_malzemeliste.CellContentClick

    End Sub

    Private Sub dgv_tbl_malzemeliste_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_malzemeliste.CellClick
        Try
            ' A row whose firma_id cell is empty or DB-null is ignored.
            If dgv_tbl_malzemeliste.CurrentRow.Cells("firma_id").Value Is Nothing Or IsDBNull(dgv_tbl_malzemeliste.CurrentRow.Cells("firma_id").Value) Then

            Else
                id = CInt(dgv_tbl_malzemeliste.CurrentRow.Cells("firma_id").Value)

                ' Any other value of secim.Text, including "menu", leaves both forms as they are.
                Select Case secim.Text
                    Case "gelirliste"
                        frmhrkgelir.txt_int_firma_id.Text = CStr(id)
                        frmhrkgelir.Show()
                        Me.Close()
                    Case "giderliste"
                        frmhrkgider.txt_int_firma_id.Text = CStr(id)
                        frmhrkgider.Show()
                        Me.Close()
                    Case "menu"

                End Select

            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub CompanyListForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        sql = "select firma_id,firmakodu,firmaadi from tbl_firma"
        dt = vtb.oku_tabloya(sql)
        dgv_tbl_malzemeliste.DataSource = dt
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frmfirma.Show()
    End Sub

    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            Dim wildcard As String = "%"

            ' Doubling single quotes keeps the typed text inside the SQL literal. The trailing %
            ' makes this a prefix match: "Ak" matches names or codes starting with "Ak", and empty
            ' text lists every company.
            sql = "select firma_id, firmakodu, firmaadi from tbl_firma " &
                                 "where firmaadi like '" & txtara.Text.Replace("'", "''") + wildcard & "' or  firmakodu like '" + txtara.Text.Replace("'", "''") + wildcard & "' "

            dt = vtb.oku_tabloya(sql)
            dgv_tbl_malzemeliste.DataSource = dt
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
