' Maintains the rows of the sbt_islemturu table: it lists them in a grid, loads a clicked row into
' the text boxes, and inserts, updates or deletes rows using the entry box text and the id in the
' grid's current row. Each write takes its connection from vtb.bag, opens it, runs one
' parameterised command, closes it and then re-reads the whole table into the grid so the display
' matches the database. Two filters rebuild the grid query: an exact match on the entry box and a
' prefix match on the search box. Errors are shown in lbluyari instead of being raised.
Imports System.Data.SqlClient
Public Class frmislemturu
    Dim opr1 As New operator1
    Dim ddl_deg As Integer
    Dim dr, dr2 As DataRow
    Dim vtb As New veritabani
    ''' <summary>
    ''' dt holds whichever table was last bound to the grid; every handler that refreshes the grid
    ''' replaces it.
    ''' </summary>
    Dim dt, dt2 As DataTable
    Dim sql As String


    Private Sub frmislemturu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            sql = "select * from sbt_islemturu"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt
            yeni()


        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the entry box has text; for empty text it shows a message box and
    ''' ends without an explicit return, so the caller's If sees a false value and no command runs.
    ''' </summary>
    Function verikontrol()
        lbluyari.Text = ""
        Dim sonuc As Boolean = False
        Dim uyari As String = ""
        If txt_nva_islemturu.Text = "" Then
            MessageBox.Show("İşlem Türü giriniz")
        ElseIf txt_nva_islemturu.Text <> "" Then
            sonuc = True
            Return sonuc
        End If
    End Function
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        Try
            If verikontrol() Then

                lbluyari.Text = ""

                Dim komut1 As New SqlCommand
                komut1.Connection = vtb.bag
                komut1.CommandText = "set dateformat dmy insert into sbt_islemturu(islemturu) values(@islemturu)"

                komut1.Parameters.Add("@islemturu", SqlDbType.NVarChar).Value = txt_nva_islemturu.Text


                komut1.Connection.Open()
                komut1.ExecuteNonQuery()
                komut1.Connection.Close()
                ' The full table is reloaded after the insert so the new row, with its
                ' database-assigned id, appears in the grid.
                sql = "select * from sbt_islemturu"
                dt = vtb.oku_tabloya(sql)
                dgv_tbl_kasaislem.DataSource = dt

            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try

    End Sub
    Private Sub btnguncelle_Click(sender As Object, e As EventArgs) Handles btnguncelle.Click
        Try
            If verikontrol() Then
                ' The id comes from the grid's current row rather than txt_int_islemturu_id, so
                ' the update applies to whichever row is selected in the grid.
                Dim deger As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("islemturu_id").Value
                lbluyari.Text = ""
                Dim komut1 As New SqlCommand
                komut1.Connection = vtb.bag
                komut1.CommandText = "set dateformat dmy update sbt_islemturu set " & _
                    " islemturu=@islemturu where islemturu_id=@islemturu_id"

                komut1.Parameters.Add("@islemturu", SqlDbType.NVarChar).Value = txt_nva_islemturu.Text
                komut1.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = deger


                komut1.Connection.Open()
                komut1.ExecuteNonQuery()
                komut1.Connection.Close()
                sql = "select * from sbt_islemturu"
                dt = vtb.oku_tabloya(sql)
                dgv_tbl_kasaislem.DataSource = dt
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub btnsil_Click(sender As Object, e As EventArgs) Handles btnsil.Click
        Try
            lbluyari.Text = ""
            Dim komut1 As New SqlCommand
            komut1.Connection = vtb.bag
            komut1.CommandText = "delete from sbt_islemturu where islemturu_id=@islemturu_id"
            komut1.Parameters.Add("@islemturu_id", SqlDbType.Int).Value = dgv_tbl_kasaislem.CurrentRow.Cells("islemturu_id").Value
            komut1.Connection.Open()
            komut1.ExecuteNonQuery()
            komut1.Connection.Close()
            ' The entry box is cleared so the deleted value is not left there to be saved again.
            yeni()
            sql = "select * from sbt_islemturu"
            dt = vtb.oku_tabloya(sql)
            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub
    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        sql = ""
        If txt_nva_islemturu.Text <> "" Then
            sql = " and islemturu=@islemturu"
        End If
        ' "where 1=1" lets the optional condition be appended with "and" whether or not it is
        ' present; with an empty box the parameter is still added but unused, and all rows return.
        sql = "select * from sbt_islemturu where 1=1" & sql
        Dim komut1 As New SqlCommand(sql, vtb.bag)
        komut1.Parameters.Add("@islemturu", SqlDbType.NVarChar).Value = txt_nva_islemturu.Text
        dt = New DataTable
        Dim da As New SqlDataAdapter(komut1)
        da.Fill(dt)
        dgv_tbl_kasaislem.DataSource = dt
    End Sub

    Private Sub txtara_TextChanged(sender As Object, e As EventArgs) Handles txtara.TextChanged
        Try
            sql = ""
            ' Appending % gives a prefix match: typing "Ka" sends "Ka%", which matches values
            ' beginning with Ka; with an empty search box no like clause is added and every row
            ' shows.
            Dim deger As String = "%"
            If txtara.Text <> "" Then
                sql = " and islemturu like @ara   "
            End If
            sql = "set dateformat dmy select * from sbt_islemturu where 1=1" & sql
            Dim komut1 As New SqlCommand(sql, vtb.bag)
            komut1.Parameters.Add("@ara", SqlDbType.NVarChar).Value = txtara.Text & deger
            dt = New DataTable
            Dim da As New SqlDataAdapter(komut1)
            da.Fill(dt)

            dgv_tbl_kasaislem.DataSource = dt

        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Private Sub dgv_tbl_kasaislem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_tbl_kasaislem.CellClick
        Try
            ' Clicks on the grid's empty new-row line or on rows without an id are ignored, since
            ' their id cell is Nothing or DBNull.
            If dgv_tbl_kasaislem.CurrentRow.Cells("islemturu_id").Value Is Nothing Or IsDBNull(dgv_tbl_kasaislem.CurrentRow.Cells("islemturu_id").Value) Then
            Else
                Dim ind As Integer = dgv_tbl_kasaislem.CurrentRow.Cells("islemturu_id").Value
                Dim sql As String = "set dateformat dmy select * from sbt_islemturu where islemturu_id=" & ind
                dt = vtb.oku_tabloya(sql)

                ' If the id no longer exists in the table, Rows(0) throws and the message lands in
                ' lbluyari.
                dr = dt.Rows(0)
                For Each drr As DataRow In dt.Rows

                    txt_int_islemturu_id.Text = drr("islemturu_id").ToString
                    txt_nva_islemturu.Text = drr("islemturu").ToString
                Next
            End If
        Catch ex As Exception
            lbluyari.Text = ex.Message
        End Try
    End Sub

    Sub yeni()

        txt_nva_islemturu.Text = ""

    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        yeni()
        ' Focus moves to the cleared box so a new value can be typed straight away.
        txt_nva_islemturu.Focus()
    End Sub
End Class
