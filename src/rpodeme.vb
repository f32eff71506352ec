' Lists tbl_daire apartments lacking a matching view_aidat row. Load fills the year and month
' combos. The search turns each non-empty combo into a condition and a SqlParameter and passes
' both to veritabani.oku_tabloya. Button1 clears both filters.
Imports System.Data.SqlClient
Public Class rpodeme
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
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ddl_int_yil_id.Text = ""
        ddl_int_ay_id.Text = ""

    End Sub

    Private Sub rpodeme_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        opr1.combo_doldur(ddl_int_yil_id, operator1.combotip.Year, 0, 0)
        opr1.combo_doldur(ddl_int_ay_id, operator1.combotip.Month2, 0, 0)
    End Sub

    Private Sub btnara_Click(sender As Object, e As EventArgs) Handles btnara.Click
        Dim kriter As String = ""
        Dim parametreler As New List(Of SqlParameter)
        If ddl_int_yil_id.Text <> "" Then
            ' This is a plain assignment, not &=, because this is always the first condition.
            kriter = " and a.yil=@yil"
            parametreler.Add(New SqlParameter("@yil", ddl_int_yil_id.Text))
        End If

        If ddl_int_ay_id.Text <> "" Then
            kriter &= " and a.ay=@ay"
            parametreler.Add(New SqlParameter("@ay", ddl_int_ay_id.Text))
        End If
        ' The filter sits inside the NOT EXISTS subquery. With only a year chosen, an apartment is
        ' listed when no view_aidat row exists for it in that year. With both combos empty, only
        ' apartments with no view_aidat row at all appear.
        kriter = "set dateformat dmy SELECT   " &
                 " d.daire_id,    d.blokno,    d.daireno,    d.kat,    d.ad,    d.soyad,    d.telefon " &
                 "FROM tbl_daire d" & vbCrLf &
                 "WHERE NOT EXISTS" & vbCrLf &
                 "(" & vbCrLf &
                 "    SELECT 1" & vbCrLf &
                 "    FROM view_aidat a" & vbCrLf &
                 "    WHERE a.daire_id = d.daire_id " & kriter & ")" &
                 " ORDER BY d.blokno, d.daireno"
        dt = vtb.oku_tabloya(kriter, parametreler.ToArray())
        dgv_tbl_kasaislem.DataSource = dt
    End Sub
End Class
