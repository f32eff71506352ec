''' <summary>
''' Shows the apartments in tbl_daire (id, number, first and last name) in a grid, loaded when the
''' form opens and queried again on every change to the search box. Clicking a row with a daire_id
''' while secim reads "aidatliste" puts that id into frmhrkaidat's daire_id box, shows that form and
''' closes this one. Query and click errors are shown in lbluyari.
''' </summary>
Public Class ApartmentListForm
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim id As Integer
    Dim dr As DataRow
    Dim vtb As New veritabani
    Dim dt As DataTable
    Dim uyari As String
    Dim sql, sr As String
    Dim sqlkriter As String = ""
    Dim Str As String = "%"
    Private Sub dgv_tbl_malzemeliste_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_malzemeliste.CellContentClick

    End Sub

    Private Sub dgv_tbl_malzemeliste_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_malzemeliste.CellClick
        Try

            ' Rows with no daire_id value are ignored; otherwise the cell value is converted to
            ' Integer when stored in id.
            If dgv_tbl_malzemeliste.CurrentRow.Cells("daire_id").Value Is Nothing Or IsDBNull(dgv_tbl_malzemeliste.CurrentRow.Cells("daire_id").Value) = True Then

            Else
                id = dgv_tbl_malzemeliste.CurrentRow.Cells("daire_id").Value


                ' Only the "aidatliste" mode passes the id on and closes the form; "menu" and any
                ' other text leave it open.
                Select Case secim.Text
                    Case "aidatliste"
                        frmhrkaidat.txt_int_daire_id.Text = id
                        frmhrkaidat.Show()
                        Me.Close()
                    Case "menu"

                End Select

            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message

        End Try

    End Sub

    Private Sub ApartmentListForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sql = "select daire_id,daireno,ad,soyad from tbl_daire"
        dt = vtb.oku_tabloya(sql)
        dgv_tbl_malzemeliste.DataSource = dt
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        frmdaire.Show()
    End Sub

    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try

            sql = ""
            Dim yuzde As String = "%"
            ' Doubling single quotes keeps a typed apostrophe from ending the SQL string literal
            ' early.
            Dim aranan As String = txtara.Text.Replace("'", "''")
            ' This is a prefix match: typing "Ali" gives like 'Ali%', which matches a full name
            ' such as "Ali Veli" (ad, a space, then soyad) or any daireno that starts with "Ali".
            sql = "set dateformat dmy " & _
                   "select daire_id,daireno,ad,soyad from tbl_daire where(ad + ' ' + Soyad) like '" + aranan + yuzde + "' or daireno like '" + aranan + yuzde + "' "
            ' An empty search box falls back to the same unfiltered list that the form loads.
            If txtara.Text = "" Then
                sql = "set dateformat dmy " & _
                   "select daire_id,daireno,ad,soyad from tbl_daire "
            End If
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_malzemeliste.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
End Class
