Imports Apartman

''' <summary>Aidat: recording, editing and listing dues, their reports and the unpaid flats.</summary>
<Collection("program")>
Public Class AidatTestleri

    ''' <summary>A flat whose number differs from its id; returns the id.</summary>
    Public Shared Function Daire(ByVal ad As String, ByVal daireno As String) As Integer
        ' Inserts a flat in block B on floor 1 with surname Öz, then reads its id back by ad. The
        ' lookup assumes ad is unique, which is why callers prefix a letter to Yeni(). If no row
        ' matches, Rows(0) throws.
        Call New veritabani().islem("insert into tbl_daire(blokno,daireno,kat,ad,soyad,telefon) values('B','" & daireno & "',1,'" & ad & "','Öz','')")
        Return CInt(Sql("select daire_id from tbl_daire where ad='" & ad & "'").Rows(0)(0))
    End Function

    ''' <summary>
    ''' Writes a dues row straight to the table without going through the form. set dateformat dmy
    ''' makes SQL Server read "10.04.2025" as 10 April. aciklama is always stored empty.
    ''' </summary>
    Public Shared Sub Aidat(ByVal daire_id As Integer, ByVal makbuzno As String, ByVal tarih As String, ByVal yil_id As Integer, ByVal ay_id As Integer, ByVal tutar As Integer)
        Call New veritabani().islem("set dateformat dmy insert into hrk_aidat(makbuzno,makbuztarihi,yil_id,ay_id,daire_id,tutar,aciklama) values('" & makbuzno & "','" & tarih & "'," & yil_id & "," & ay_id & "," & daire_id & "," & tutar & ",'')")
    End Sub

    ''' <summary>
    ''' Maps a calendar year to its sbt_yil key. If that year has no row, Rows(0) throws.
    ''' </summary>
    Private Shared Function YilId(ByVal yil As Integer) As Integer
        Return CInt(Sql("select yil_id from sbt_yil where yil=" & yil).Rows(0)(0))
    End Function

    <Fact>
    Public Sub Aidat_listeden_secilen_daireye_kaydedilir_ve_duzeltilir()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "A" & Yeni()
                     ' Builds a flat number such as "9417" that differs from the row id, so the
                     ' later checks can tell daireno and daire_id apart.
                     Dim no As String = "9" & New Random().Next(100, 999)
                     Dim id As Integer = Daire(ad, no)
                     ana.ÜyeTakipToolStripMenuItem.PerformClick()
                     Dim f As frmhrkaidat = Global.Apartman.My.MyProject.Forms.frmhrkaidat
                     ' A freshly opened dues form defaults its year, month and receipt date to
                     ' today.
                     Assert.Equal(Date.Now.Year.ToString(), f.ddl_int_yil_id.Text)
                     Assert.Equal(Date.Now.Month, CInt(f.ddl_int_ay_id.SelectedValue))
                     Assert.Equal(Date.Now.ToString("dd.MM.yyyy"), f.msk_dat_makbuztarihi.Text)
                     f.txt_mny_tutar.Text = "150"
                     f.txt_nva_aciklama.Text = ad
                     ' Saving with no flat chosen is refused: the form stays open with a warning,
                     ' and no cash row is written for ad.
                     f.btnkaydet.PerformClick()
                     Assert.True(f.Visible AndAlso f.lbluyari.Text <> "")
                     Assert.Empty(Sql("select * from hrk_gelirgider where aciklama='" & ad & "'").Rows)
                     f.btncarikartac.PerformClick()
                     Dim liste As ApartmentListForm = Application.OpenForms.OfType(Of ApartmentListForm)().First()
                     ' Filters the flat list by the number and clicks the matching row, which must
                     ' fill the flat fields on the dues form.
                     liste.txtara.Text = no
                     Tikla(liste.dgv_tbl_malzemeliste, Satir(liste.dgv_tbl_malzemeliste, "daireno", no))
                     Assert.Equal(ad, f.txt_nva_ad.Text)
                     f.btnkaydet.PerformClick()
                     Dim l As Frmlstaidat = Global.Apartman.My.MyProject.Forms.Frmlstaidat
                     Dim i As Integer = Satir(l.dgv_tbl_kasaislem, "aciklama", ad)
                     Assert.Equal(ad, Tablo(l.dgv_tbl_kasaislem).Rows(i)("ad"))
                     Assert.Equal(id, Tablo(l.dgv_tbl_kasaislem).Rows(i)("daire_id"))
                     ' Saving dues also writes a cash row with islemturu_id 3, hareket_id 1 and
                     ' the same amount, found here through aciklama = ad.
                     Dim kasa As DataTable = Sql("select islemturu_id,hareket_id,tutar from hrk_gelirgider where aciklama='" & ad & "'")
                     Assert.Equal({3, 1, 150}, {kasa.Rows(0)(0), kasa.Rows(0)(1), CInt(kasa.Rows(0)(2))})

                     ' Selecting the row and pressing btnduzelt reopens the dues form with the
                     ' record in its grid. Clicking grid row 0 loads it, and the amount comes back
                     ' with a comma decimal as "150,00".
                     Tikla(l.dgv_tbl_kasaislem, i)
                     l.btnduzelt.PerformClick()
                     f = Global.Apartman.My.MyProject.Forms.frmhrkaidat
                     Tikla(f.dgv_tbl_kasaislem, 0)
                     Assert.Equal(no, f.txt_nva_daireno.Text)
                     Assert.Equal("150,00", f.txt_mny_tutar.Text)
                     ' Changing 150 to 175 must update the same record: the list row keeps the
                     ' same flat id and shows 175.
                     f.txt_mny_tutar.Text = "175"
                     f.btnkaydet.PerformClick()
                     l = Global.Apartman.My.MyProject.Forms.Frmlstaidat
                     Dim kayit As DataRow = Tablo(l.dgv_tbl_kasaislem).Rows(Satir(l.dgv_tbl_kasaislem, "aciklama", ad))
                     Assert.Equal({ad, CStr(id), "175"}, {kayit("ad").ToString(), kayit("daire_id").ToString(), kayit("tutar").ToString()})

                     ' This time no btnduzelt click follows, yet the dues form must hold exactly
                     ' one record, the one with aciklama ad.
                     Tikla(l.dgv_tbl_kasaislem, Satir(l.dgv_tbl_kasaislem, "aciklama", ad), True)
                     f = Global.Apartman.My.MyProject.Forms.frmhrkaidat
                     Assert.Equal(ad, Degerler(f.dgv_tbl_kasaislem, "aciklama").Single())
                 End Sub)
    End Sub

    <Fact>
    Public Sub Makbuz_numarasi_en_buyugun_bir_fazlasi_bos_tabloda_bir()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     ' Empties hrk_aidat so that the suggested receipt number starts from 1.
                     Call New veritabani().islem("delete from hrk_aidat")
                     ana.ÜyeTakipToolStripMenuItem.PerformClick()
                     Assert.Equal("1", Global.Apartman.My.MyProject.Forms.frmhrkaidat.txt_nva_makbuzno.Text)
                     ' Stores receipt numbers "9" and "41". As text "9" sorts above "41" and would
                     ' suggest 10, so the expected 42 shows the maximum is taken numerically.
                     Aidat(Daire("M" & Yeni(), "1"), "9", "01.01.2026", 1, 1, 10)
                     Aidat(Daire("M" & Yeni(), "2"), "41", "01.01.2026", 1, 1, 10)
                     Dim f As frmhrkaidat = Global.Apartman.My.MyProject.Forms.frmhrkaidat
                     ' The form was already open showing 1. Only btnmakbuznoolustur recomputes the
                     ' number after the inserts.
                     f.btnmakbuznoolustur.PerformClick()
                     Assert.Equal("42", f.txt_nva_makbuzno.Text)
                     ana.ÜyeTakipListeToolStripMenuItem.PerformClick()
                     ' btntahsilat on the dues list must open the entry form with the same next
                     ' number, 42.
                     Global.Apartman.My.MyProject.Forms.Frmlstaidat.btntahsilat.PerformClick()
                     Assert.Equal("42", Global.Apartman.My.MyProject.Forms.frmhrkaidat.txt_nva_makbuzno.Text)

                     ' Income and expense receipts are numbered separately by islemturu_id. Type 1
                     ' has maximum 7 and gives 8; type 2 has maximum 30 and gives 31.
                     Call New veritabani().islem("delete from hrk_gelirgider where islemturu_id in (1,2)")
                     Call New veritabani().islem("insert into hrk_gelirgider(makbuzno,islemturu_id,hareket_id,tutar) values('7',1,1,1),('30',2,2,1)")
                     ' This menu item opens frmhrkgelir, and the next one opens frmhrkgider.
                     ana.ÜyeHesapToolStripMenuItem.PerformClick()
                     Assert.Equal("8", Global.Apartman.My.MyProject.Forms.frmhrkgelir.txt_nva_makbuzno.Text)
                     ana.ÜyeHesapListeToolStripMenuItem.PerformClick()
                     Assert.Equal("31", Global.Apartman.My.MyProject.Forms.frmhrkgider.txt_nva_makbuzno.Text)
                     ' With every type 2 row deleted, regenerating falls back to 1, just as for an
                     ' empty table.
                     Call New veritabani().islem("delete from hrk_gelirgider where islemturu_id=2")
                     Global.Apartman.My.MyProject.Forms.frmhrkgider.btnmakbuznoolustur.PerformClick()
                     Assert.Equal("1", Global.Apartman.My.MyProject.Forms.frmhrkgider.txt_nva_makbuzno.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Gecikme_bedeli_ayda_yuzde_bes_gelecek_ay_icin_yok_kaldirinca_geri_doner()
        Calistir(Sub()
                     Giris().ÜyeTakipToolStripMenuItem.PerformClick()
                     Dim f As frmhrkaidat = Global.Apartman.My.MyProject.Forms.frmhrkaidat
                     ' Three months back is always earlier than the current month, so a late fee
                     ' applies to it.
                     Dim once As Date = Date.Now.AddMonths(-3)
                     f.ddl_int_yil_id.Text = once.Year.ToString()
                     f.ddl_int_ay_id.SelectedValue = once.Month
                     f.txt_mny_tutar.Text = "200"
                     ' Checking the box adds 5% per month late: 200 + 200 × 0.05 × 3 = 230.
                     ' Unchecking restores the entered 200.
                     f.CheckBox1.Checked = True
                     Assert.Equal(230D, CDec(f.txt_mny_tutar.Text))
                     f.CheckBox1.Checked = False
                     Assert.Equal(200D, CDec(f.txt_mny_tutar.Text))
                     ' For next year's period nothing is late, so checking the box leaves 200
                     ' unchanged.
                     f.ddl_int_yil_id.Text = (Date.Now.Year + 1).ToString()
                     f.CheckBox1.Checked = True
                     Assert.Equal(200D, CDec(f.txt_mny_tutar.Text))
                     ' The box is cleared before the new amount is typed, so the fee is computed
                     ' on 100: 100 + 15 = 115.
                     f.CheckBox1.Checked = False
                     f.ddl_int_yil_id.Text = once.Year.ToString()
                     f.txt_mny_tutar.Text = "100"
                     f.CheckBox1.Checked = True
                     Assert.Equal(115D, CDec(f.txt_mny_tutar.Text))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Aidat_liste_filtreleri_tek_tek_ve_Ara_ile_birlikte_suzer()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "L" & Yeni()
                     ' Two flats, 61 and 62, whose names differ only by the final a or b.
                     Dim d1 As Integer = Daire(ad & "a", "61"), d2 As Integer = Daire(ad & "b", "62")
                     ' Four receipts: 501 and 502 for flat 61 in March and April 2025, 503 for
                     ' flat 62 in April 2025, and 504 for flat 62 in January 2026.
                     Aidat(d1, "501", "10.03.2025", YilId(2025), 3, 100)
                     Aidat(d1, "502", "10.04.2025", YilId(2025), 4, 100)
                     Aidat(d2, "503", "20.04.2025", YilId(2025), 4, 100)
                     Aidat(d2, "504", "05.01.2026", YilId(2026), 1, 100)
                     ana.ÜyeTakipListeToolStripMenuItem.PerformClick()
                     Dim l As Frmlstaidat = Global.Apartman.My.MyProject.Forms.Frmlstaidat
                     ' Both year and month start empty, so every year is listed.
                     Assert.Equal("", l.ddl_int_yil_id.Text)
                     Assert.Equal("", l.ddl_int_ay_id.Text)
                     ' Keeps only this test's receipts: three characters, starting with 50, on a
                     ' row whose ad starts with ad. Other rows in the shared database are ignored,
                     ' and the grid's order is kept.
                     Dim bulunan = Function() Degerler(l.dgv_tbl_kasaislem, "makbuzno").Where(Function(m) m.Length = 3 AndAlso m.StartsWith("50") AndAlso Tablo(l.dgv_tbl_kasaislem).Rows(Satir(l.dgv_tbl_kasaislem, "makbuzno", m))("ad").ToString().StartsWith(ad)).ToArray()
                     ' The list is newest first.
                     Assert.Equal({"504", "503", "502", "501"}, bulunan())
                     ' The name filter matches name and surname joined by a space, so "…a Ö" picks
                     ' flat 61's two receipts.
                     l.txt_nva_adsoyad.Text = ad & "a Ö"
                     Assert.Equal({"502", "501"}, bulunan())
                     l.txt_nva_adsoyad.Text = ""
                     ' A start date alone matches that day only. 10.04.2025 gives 502 and excludes
                     ' 501 (10.03) and 503 (20.04).
                     l.msk_dat_makbuztarihi.Text = "10.04.2025"
                     Assert.Equal({"502"}, bulunan())
                     ' With an end date as well, the range 10.04–31.12.2025 gives 503 and 502.
                     l.msk_dat_makbuztarihi1.Text = "31.12.2025"
                     Assert.Equal({"503", "502"}, bulunan())
                     l.Button1.PerformClick()
                     Assert.Equal({"504", "503", "502", "501"}, bulunan())
                     ' An end date alone means "up to": 30.04.2025 gives 503, 502 and 501.
                     l.msk_dat_makbuztarihi1.Text = "30.04.2025"
                     Assert.Equal({"503", "502", "501"}, bulunan())
                     ' Adding month Nisan narrows that result to month 4, so these two filters
                     ' combine.
                     l.ddl_int_ay_id.Text = "Nisan"
                     Assert.Equal({"503", "502"}, bulunan())
                     ' Typing a flat number filters on it alone: 504 from 2026 comes back, so the
                     ' date and month filters are not applied here.
                     l.txt_nva_daireno.Text = "62"
                     Assert.Equal({"504", "503"}, bulunan())
                     ' btnara applies every filter together: flat 62, month 4 and dates up to
                     ' 30.04.2025 leave only 503.
                     l.btnara.PerformClick()
                     Assert.Equal({"503"}, bulunan())
                     l.Button1.PerformClick()
                     l.ddl_int_yil_id.Text = "2026"
                     Assert.Equal({"504"}, bulunan())
                     ' After Button1 clears the filters, btnara with nothing set lists all four
                     ' again.
                     l.Button1.PerformClick()
                     l.btnara.PerformClick()
                     Assert.Equal({"504", "503", "502", "501"}, bulunan())
                     ' Deleting the selected 504 removes it from the refreshed list.
                     Tikla(l.dgv_tbl_kasaislem, Satir(l.dgv_tbl_kasaislem, "makbuzno", "504"))
                     l.btnsil.PerformClick()
                     Assert.Equal({"503", "502", "501"}, bulunan())
                 End Sub)
    End Sub

    <Fact>
    Public Sub Aidat_raporu_secilen_makbuzu_gosterir_tasarim_kolonlari_sunar()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "R" & Yeni()
                     Aidat(Daire(ad, "71"), "601", "11.11.2025", YilId(2025), 11, 321)
                     Aidat(Daire(ad & "x", "72"), "602", "11.11.2025", YilId(2025), 11, 99)
                     ana.ÜyeTakipListeToolStripMenuItem.PerformClick()
                     Dim l As Frmlstaidat = Global.Apartman.My.MyProject.Forms.Frmlstaidat
                     ' The trailing space matches "ad Öz" but not "adx Öz", so only receipt 601
                     ' remains and becomes grid row 0.
                     l.txt_nva_adsoyad.Text = ad & " "
                     Tikla(l.dgv_tbl_kasaislem, 0)
                     ' The preview window's title starts with Önizleme and ends with the report
                     ' file name.
                     Dim onizleme As Form = Acilan(Sub() l.btnrapor.PerformClick(), Function(p) p.Text.StartsWith("Önizleme"))
                     Assert.EndsWith("rpaidat.frx", onizleme.Text)
                     ' The preview's first tab holds the report data. It must contain exactly one
                     ' row, the selected receipt.
                     Dim rapor As DataTable = Tablo(onizleme.Controls.OfType(Of TabControl)().Single().TabPages(0).Controls.OfType(Of DataGridView)().Single())
                     Assert.Equal({"601", ad, "321"}, {rapor.Rows.Cast(Of DataRow)().Single()("makbuzno").ToString(), rapor.Rows(0)("ad").ToString(), rapor.Rows(0)("tutar").ToString()})
                     ' The design window's tree lists one node for each column of the list grid.
                     Dim tasarim As Form = Acilan(Sub() l.btntasarla.PerformClick(), Function(p) p.Text = "Tasarım")
                     Dim kolonlar = tasarim.Controls.OfType(Of TreeView)().Single().Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToList()
                     Assert.Equal(Tablo(l.dgv_tbl_kasaislem).Columns.Count, kolonlar.Count)
                     Assert.Contains("makbuzno", kolonlar)
                     ' A name that matches no row leaves nothing to print, so btnrapor only sets a
                     ' warning.
                     l.txt_nva_adsoyad.Text = "yok" & ad
                     l.btnrapor.PerformClick()
                     Assert.NotEqual("", l.lbluyari.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Odemeyenler_raporu_yil_ve_ay_icin_aidati_olmayan_daireleri_listeler()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "O" & Yeni()
                     ' Flat a pays for February 2026 and flat b pays nothing.
                     Dim odeyen As Integer = Daire(ad & "a", "81")
                     Daire(ad & "b", "82")
                     Aidat(odeyen, "701", "01.02.2026", YilId(2026), 2, 10)
                     ana.ÖdemeyenlerRaporToolStripMenuItem.PerformClick()
                     Dim r As rpodeme = Global.Apartman.My.MyProject.Forms.rpodeme
                     r.ddl_int_yil_id.Text = "2026"
                     r.ddl_int_ay_id.Text = "Şubat"
                     ' For February only flat b is unpaid. For March, where no dues exist, both
                     ' flats are listed.
                     r.btnara.PerformClick()
                     Assert.Equal({ad & "b"}, Degerler(r.dgv_tbl_kasaislem, "ad").Where(Function(a) a.StartsWith(ad)))
                     r.ddl_int_ay_id.Text = "Mart"
                     r.btnara.PerformClick()
                     Assert.Equal({ad & "a", ad & "b"}, Degerler(r.dgv_tbl_kasaislem, "ad").Where(Function(a) a.StartsWith(ad)))
                 End Sub)
    End Sub
    <Fact>
    Public Sub Tarih_secici_makbuz_tarihini_yazar_Yeni_bugune_doner()
        Calistir(Sub()
                     Giris().ÜyeTakipToolStripMenuItem.PerformClick()
                     Dim f As frmhrkaidat = Global.Apartman.My.MyProject.Forms.frmhrkaidat
                     f.txt_nva_ad.Text = "X"
                     ' Changing the picker's value writes it at once into the receipt date as
                     ' dd.MM.yyyy.
                     f.btnmakbuztarihsec.PerformClick()
                     Global.Apartman.My.MyProject.Forms.frmtarihsaat.dtp_dat_tarih.Value = New Date(2025, 3, 9)
                     Assert.Equal("09.03.2025", f.msk_dat_makbuztarihi.Text)
                     ' btnyeni resets the date to today, clears the name and receipt number, and
                     ' sets the amount to "0".
                     f.btnyeni.PerformClick()
                     Assert.Equal({Date.Now.ToString("dd.MM.yyyy"), "", "", "0"}, {f.msk_dat_makbuztarihi.Text, f.txt_nva_ad.Text, f.txt_nva_makbuzno.Text, f.txt_mny_tutar.Text})
                 End Sub)
    End Sub
End Class
