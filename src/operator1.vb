Imports System.Data.SqlClient

''' <summary>
''' Shared by the forms: fills the lookup combos and runs a command over the inputs of a panel.
''' A panel is named pnl_&lt;table&gt; (pnl_tbl_daire) and an input &lt;kind&gt;_&lt;type&gt;_&lt;column&gt;,
''' so txt_nva_ad is the text column ad and txt_int_kat the integer column kat.
''' </summary>
Public Class operator1
    Dim vtb As New veritabani

    Public Enum combotip
        Year
        Month2
        islemturu
        hareket
        yetki
    End Enum

    ''' <summary>
    ''' Fills the combo from the lookup table of that kind, the id as value and the name as text,
    ''' then selects the value secilen; 0 is no id, so the combo is left with no item selected.
    ''' </summary>
    Public Sub combo_doldur(ByVal combo As ComboBox, ByVal tip As combotip, ByVal secilen As Integer, ByVal ust_id As Integer)
        Dim tablo, id, ad As String
        Select Case tip
            Case combotip.Year
                tablo = "sbt_yil" : id = "yil_id" : ad = "yil"
            Case combotip.Month2
                tablo = "sbt_ay" : id = "ay_id" : ad = "ay"
            Case combotip.islemturu
                tablo = "sbt_islemturu" : id = "islemturu_id" : ad = "islemturu"
            Case combotip.hareket
                tablo = "sbt_hareket" : id = "hareket_id" : ad = "hareket"
            Case Else
                tablo = "sbt_kullaniciyetki" : id = "kullaniciyetki_id" : ad = "kullaniciyetki"
        End Select
        combo.DisplayMember = ad
        combo.ValueMember = id
        combo.DataSource = vtb.oku_tabloya("select " & id & "," & ad & " from " & tablo & " order by " & id)
        combo.SelectedValue = secilen
    End Sub

    ''' <summary>
    ''' "sorgula" returns the rows of the panel's table that match every filled input, text columns
    ''' by prefix and the others by equality, ordered by the key column; an empty panel lists every
    ''' row. "temizle" empties every input of the panel.
    ''' </summary>
    Public Function komut_calistir(ByVal komut As String, ByVal kayit_id As Integer, ByVal anahtar As String, ByVal kosul As String, ByVal siralama As String, ByVal pnl As Panel) As DataTable
        Dim dt As DataTable = Nothing
        Select Case komut
            Case "sorgula"
                Dim sql As String = "select * from " & pnl.Name.Substring(4) & " where 1=1"
                Dim parametreler As New List(Of SqlParameter)
                For Each cnt As Control In pnl.Controls
                    If girdi(cnt) AndAlso cnt.Name Like "???_???_*" AndAlso cnt.Text <> "" Then
                        Dim kolon As String = cnt.Name.Substring(8)
                        If cnt.Name.Substring(4, 3) = "nva" Then
                            sql &= " and " & kolon & " like @" & kolon
                            parametreler.Add(New SqlParameter("@" & kolon, cnt.Text & "%"))
                        Else
                            sql &= " and " & kolon & "=@" & kolon
                            parametreler.Add(New SqlParameter("@" & kolon, cnt.Text))
                        End If
                    End If
                Next
                dt = vtb.oku_tabloya(sql & " order by " & anahtar, parametreler.ToArray())
            Case "temizle"
                For Each cnt As Control In pnl.Controls
                    If TypeOf cnt Is ComboBox Then
                        CType(cnt, ComboBox).SelectedIndex = -1
                    ElseIf TypeOf cnt Is TextBoxBase Then
                        cnt.Text = ""
                    End If
                Next
        End Select
        Return dt
    End Function

    Private Function girdi(ByVal cnt As Control) As Boolean
        Return TypeOf cnt Is TextBoxBase OrElse TypeOf cnt Is ComboBox
    End Function
End Class
