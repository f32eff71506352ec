Imports Apartman

''' <summary>Gelir Gider İşlemleri: income and expense receipts, their list, totals and report.</summary>
<Collection("program")>
Public Class GelirGiderTestleri

    ''' <summary>
    ''' Stores ad as both code and name of a new company and reads its id back by name. Rows(0)
    ''' throws if no row is found.
    ''' </summary>
    Private Shared Function Firma(ByVal ad As String) As Integer
        Call New veritabani().islem("insert into tbl_firma(firmakodu,firmaadi,yetkiliadisoyadi,telefon,email,adres) values('" & ad & "','" & ad & "','','','','')")
        Return CInt(Sql("select firma_id from tbl_firma where firmaadi='" & ad & "'").Rows(0)(0))
    End Function

    ''' <summary>
    ''' Writes an income or expense row directly. tur goes to islemturu_id and hareket to
    ''' hareket_id, and set dateformat dmy reads tarih as day.month.year.
    ''' </summary>
    Private Shared Sub Kayit(ByVal makbuzno As String, ByVal tarih As String, ByVal tur As Integer, ByVal hareket As Integer, ByVal firma_id As Integer, ByVal tutar As Integer, ByVal aciklama As String)
        Call New veritabani().islem("set dateformat dmy insert into hrk_gelirgider(makbuzno,makbuztarihi,islemturu_id,hareket_id,firma_id,tutar,aciklama) values('" & makbuzno & "','" & tarih & "'," & tur & "," & hareket & "," & firma_id & "," & tutar & ",'" & aciklama & "')")
    End Sub

    ''' <summary>Fills the open receipt form as a user does, the company picked from the list.</summary>
    Private Shared Sub Doldur(ByVal f As Form, ByVal firma As String, ByVal tutar As String, ByVal aciklama As String)
        ' Controls are found by name, searching children, so one helper serves both frmhrkgelir
        ' and frmhrkgider. Find(...)(0) throws if a name is missing.
        CType(f.Controls.Find("btncarikartac", True)(0), Button).PerformClick()
        Dim liste As CompanyListForm = Application.OpenForms.OfType(Of CompanyListForm)().First()
        liste.txtara.Text = firma
        ' Clicks grid row 0, which assumes the txtara filter leaves this company first. The
        ' assertion that follows catches a wrong pick.
        Tikla(liste.dgv_tbl_malzemeliste, 0)
        Assert.Equal(firma, f.Controls.Find("txt_nva_firmaadi", True)(0).Text)
        f.Controls.Find("txt_mny_tutar", True)(0).Text = tutar
        f.Controls.Find("txt_nva_aciklama", True)(0).Text = aciklama
    End Sub

    <Fact>
    Public Sub Gelir_kaydedilir_ve_listede_bir_kez_gorunur()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "G" & Yeni()
                     Dim firma_id As Integer = Firma(ad)
                     ana.ÜyeHesapToolStripMenuItem.PerformClick()
                     Dim f As frmhrkgelir = Global.Apartman.My.MyProject.Forms.frmhrkgelir
                     ' The income form opens with type 1 and hareket 1.
                     Assert.Equal({1, 1}, {CInt(f.ddl_int_islemturu_id.SelectedValue), CInt(f.ddl_int_hareket_id.SelectedValue)})
                     Assert.Equal(Date.Now.ToString("dd.MM.yyyy"), f.msk_dat_makbuztarihi.Text)
                     ' Keeps the suggested receipt number so the test can check the record is
                     ' saved under it.
                     Dim no As String = f.txt_nva_makbuzno.Text
                     f.txt_mny_tutar.Text = "1250"
                     ' Without a company the save is refused with a warning and the form stays
                     ' open.
                     f.btnkaydet.PerformClick()
                     Assert.True(f.Visible AndAlso f.lbluyari.Text <> "")
                     Doldur(f, ad, "1250", ad)
                     f.btnkaydet.PerformClick()
                     Assert.Equal("", f.lbluyari.Text)
                     Dim kayit As DataTable = Sql("select makbuzno,islemturu_id,hareket_id,firma_id,tutar from hrk_gelirgider where aciklama='" & ad & "'")
                     ' ItemArray follows the select's column order, so the expected values line up
                     ' with makbuzno, islemturu_id, hareket_id, firma_id and tutar.
                     Assert.Equal({no, "1", "1", CStr(firma_id), "1250"}, kayit.Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(d) d.ToString()))
                     Dim l As Frmlstgelirgider = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     ' The new income must appear exactly once in the list.
                     Assert.Equal({ad}, Degerler(l.dgv_tbl_kasaislem, "aciklama").Where(Function(a) a = ad))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Gider_kaydedilir_ve_listede_gorunur()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "C" & Yeni()
                     Firma(ad)
                     ana.ÜyeHesapListeToolStripMenuItem.PerformClick()
                     Dim f As frmhrkgider = Global.Apartman.My.MyProject.Forms.frmhrkgider
                     ' The expense form opens with type 2 and hareket 2.
                     Assert.Equal({2, 2}, {CInt(f.ddl_int_islemturu_id.SelectedValue), CInt(f.ddl_int_hareket_id.SelectedValue)})
                     f.txt_mny_tutar.Text = "80"
                     f.btnkaydet.PerformClick()
                     Assert.True(f.Visible AndAlso f.lbluyari.Text <> "")
                     Doldur(f, ad, "80", ad)
                     f.btnkaydet.PerformClick()
                     Assert.Equal("", f.lbluyari.Text)
                     Assert.Equal({"2", "2", "80"}, Sql("select islemturu_id,hareket_id,tutar from hrk_gelirgider where aciklama='" & ad & "'").Rows.Cast(Of DataRow)().Single().ItemArray.Select(Function(d) d.ToString()))
                     Dim l As Frmlstgelirgider = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     ' The list shows the company name in firmaadi, found through the row's
                     ' aciklama.
                     Assert.Equal(ad, Tablo(l.dgv_tbl_kasaislem).Rows(Satir(l.dgv_tbl_kasaislem, "aciklama", ad))("firmaadi"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Duzelt_ture_cift_tiklama_harekete_gore_formu_acar_ve_gunceller()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "E" & Yeni()
                     Dim firma_id As Integer = Firma(ad)
                     ' Three rows: income 1/1, expense 2/2 and a type 3 row with hareket 1 and no
                     ' company.
                     Kayit("901", "02.02.2026", 1, 1, firma_id, 300, ad & "g")
                     Kayit("902", "02.02.2026", 2, 2, firma_id, 40, ad & "c")
                     Kayit("903", "02.02.2026", 3, 1, 0, 25, ad & "a")
                     ana.GelirGiderListeToolStripMenuItem.PerformClick()
                     Dim l As Frmlstgelirgider = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     ' Editing the income row opens frmhrkgelir, and grid row 0 loads its number,
                     ' company and amount "300,00".
                     Tikla(l.dgv_tbl_kasaislem, Satir(l.dgv_tbl_kasaislem, "aciklama", ad & "g"))
                     l.btnduzelt.PerformClick()
                     Dim gelir As frmhrkgelir = Global.Apartman.My.MyProject.Forms.frmhrkgelir
                     Tikla(gelir.dgv_tbl_kasaislem, 0)
                     Assert.Equal({"901", ad, "300,00"}, {gelir.txt_nva_makbuzno.Text, gelir.txt_nva_firmaadi.Text, gelir.txt_mny_tutar.Text})
                     ' Amounts are read in the comma-decimal format, with a dot for thousands:
                     ' "1.350,50" is stored as 1350.5.
                     gelir.txt_mny_tutar.Text = "1.350,50"
                     gelir.btnkaydet.PerformClick()
                     Assert.Equal(1350.5, CDbl(Sql("select tutar from hrk_gelirgider where aciklama='" & ad & "g'").Rows(0)(0)))

                     l = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     ' The expense row opens frmhrkgider directly from the grid action, without
                     ' btnduzelt.
                     Tikla(l.dgv_tbl_kasaislem, Satir(l.dgv_tbl_kasaislem, "aciklama", ad & "c"), True)
                     Dim gider As frmhrkgider = Global.Apartman.My.MyProject.Forms.frmhrkgider
                     Assert.True(gider.Visible)
                     Tikla(gider.dgv_tbl_kasaislem, 0)
                     gider.txt_mny_tutar.Text = "45"
                     gider.btnkaydet.PerformClick()
                     Assert.Equal(45.0, CDbl(Sql("select tutar from hrk_gelirgider where aciklama='" & ad & "c'").Rows(0)(0)))

                     l = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     ' The type 3 row has hareket 1 and also opens frmhrkgelir, with only itself
                     ' in the grid.
                     Tikla(l.dgv_tbl_kasaislem, Satir(l.dgv_tbl_kasaislem, "aciklama", ad & "a"))
                     l.btnduzelt.PerformClick()
                     gelir = Global.Apartman.My.MyProject.Forms.frmhrkgelir
                     Assert.Equal(ad & "a", Degerler(gelir.dgv_tbl_kasaislem, "aciklama").Single())
                     ' btnyeni leaves edit mode, so the next save inserts a new row (ad y) and
                     ' leaves the edited type 3 row in place. Each count is 1.
                     gelir.btnyeni.PerformClick()
                     gelir.ddl_int_islemturu_id.SelectedValue = 1
                     gelir.ddl_int_hareket_id.SelectedValue = 1
                     Doldur(gelir, ad, "60", ad & "y")
                     gelir.btnkaydet.PerformClick()
                     Assert.Equal({1, 1}, {Sql("select * from hrk_gelirgider where aciklama='" & ad & "a'").Rows.Count, Sql("select * from hrk_gelirgider where aciklama='" & ad & "y'").Rows.Count})
                 End Sub)
    End Sub

    <Fact>
    Public Sub Liste_toplamlari_filtreleri_ve_Ara_gelir_gider_kar_verir()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     ' Deletes every row so the totals below count only these four.
                     Call New veritabani().islem("delete from hrk_gelirgider")
                     Dim ad As String = "T" & Yeni()
                     Dim a As Integer = Firma(ad & "a"), b As Integer = Firma(ad & "b")
                     ' Income 1500 and 500, expense 400, and a type 3 row of 100 with hareket 1.
                     ' Income total 2000 + 100 = 2100, expense 400, profit 2100 − 400 = 1700.
                     Kayit("1", "01.05.2026", 1, 1, a, 1500, "")
                     Kayit("2", "03.05.2026", 1, 1, b, 500, "")
                     Kayit("1", "02.05.2026", 2, 2, a, 400, "")
                     Kayit("1", "04.05.2026", 3, 1, 0, 100, "")
                     ana.GelirGiderListeToolStripMenuItem.PerformClick()
                     Dim l As Frmlstgelirgider = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     Dim toplam = Function() l.lbltopgelir.Text & "/" & l.lbltopgider.Text & "/" & l.lbltopkar.Text
                     ' Rows are identified by the day of their date, and the list is sorted by
                     ' date, newest first.
                     Dim makbuzlar = Function() String.Join(",", Degerler(l.dgv_tbl_kasaislem, "makbuztarihi").Select(Function(t) CDate(t).Day))
                     Assert.Equal("2100/400/1700", toplam())
                     Assert.Equal("4,3,2,1", makbuzlar())
                     Assert.Equal("", l.ddl_int_islemturu_id.Text)
                     ' Totals follow the filtered rows: expense only gives 0/400/-400.
                     l.ddl_int_islemturu_id.Text = "Gider"
                     Assert.Equal("2", makbuzlar())
                     Assert.Equal("0/400/-400", toplam())
                     l.btntemizle.PerformClick()
                     Assert.Equal("", l.ddl_int_islemturu_id.Text)
                     Assert.Equal("2100/400/1700", toplam())
                     Assert.Equal("4,3,2,1", makbuzlar())
                     ' Company a matches days 2 and 1. The company-less type 3 row drops out.
                     l.txt_nva_cariadi.Text = ad & "a"
                     Assert.Equal("2,1", makbuzlar())
                     ' The receipt number filter applies alone: "2" finds company b's row on day 3
                     ' even though the company a filter is still set.
                     l.txt_nva_makbuzno.Text = "2"
                     Assert.Equal("3", makbuzlar())
                     l.txt_nva_makbuzno.Text = ""
                     ' A start date alone matches that day; with an end date the range 02–03.05
                     ' gives days 3 and 2.
                     l.msk_dat_makbuztarihi.Text = "02.05.2026"
                     Assert.Equal("2", makbuzlar())
                     l.msk_dat_makbuztarihi1.Text = "03.05.2026"
                     Assert.Equal("3,2", makbuzlar())
                     ' btnara combines company a with 02–03.05, leaving only the expense on day 2.
                     l.btnara.PerformClick()
                     Assert.Equal("2", makbuzlar())
                     Assert.Equal("0/400/-400", toplam())
                     l.btntemizle.PerformClick()
                     ' An end date alone means "up to". btnara then totals days 1 and 2:
                     ' 1500/400/1100.
                     l.msk_dat_makbuztarihi1.Text = "02.05.2026"
                     Assert.Equal("2,1", makbuzlar())
                     l.btnara.PerformClick()
                     Assert.Equal("1500/400/1100", toplam())
                     ' Row 0 is the day 2 expense. After deleting it, the list reloads unfiltered
                     ' with totals 2100/0/2100.
                     Tikla(l.dgv_tbl_kasaislem, 0)
                     l.btnsil.PerformClick()
                     Assert.Equal("4,3,1", makbuzlar())
                     Assert.Equal("2100/0/2100", toplam())
                     ' The highest income receipt is "2", so btntahsilat suggests 3.
                     l.btntahsilat.PerformClick()
                     Assert.Equal("3", Global.Apartman.My.MyProject.Forms.frmhrkgelir.txt_nva_makbuzno.Text)
                     ana.GelirGiderListeToolStripMenuItem.PerformClick()
                     ' No type 2 rows remain, so btnodeme opens the expense form at number 1 with
                     ' hareket 2.
                     Global.Apartman.My.MyProject.Forms.Frmlstgelirgider.btnodeme.PerformClick()
                     Dim gider As frmhrkgider = Global.Apartman.My.MyProject.Forms.frmhrkgider
                     Assert.Equal({"1", "2"}, {gider.txt_nva_makbuzno.Text, gider.ddl_int_hareket_id.SelectedValue.ToString()})
                 End Sub)
    End Sub

    <Fact>
    Public Sub Gelir_gider_raporu_secilen_satiri_gosterir_tasarim_kolonlari_sunar()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim ad As String = "P" & Yeni()
                     Kayit("77", "07.07.2026", 1, 1, Firma(ad), 777, ad)
                     ana.GelirGiderListeToolStripMenuItem.PerformClick()
                     Dim l As Frmlstgelirgider = Global.Apartman.My.MyProject.Forms.Frmlstgelirgider
                     Tikla(l.dgv_tbl_kasaislem, Satir(l.dgv_tbl_kasaislem, "aciklama", ad))
                     ' The preview title ends with the income and expense report's file name, and
                     ' its first tab holds exactly the selected row.
                     Dim onizleme As Form = Acilan(Sub() l.btnrapor.PerformClick(), Function(p) p.Text.StartsWith("Önizleme"))
                     Assert.EndsWith("rpgelirgider.frx", onizleme.Text)
                     Dim rapor As DataTable = Tablo(onizleme.Controls.OfType(Of TabControl)().Single().TabPages(0).Controls.OfType(Of DataGridView)().Single())
                     Assert.Equal({"77", ad, "777"}, {rapor.Rows.Cast(Of DataRow)().Single()("makbuzno").ToString(), rapor.Rows(0)("firmaadi").ToString(), rapor.Rows(0)("tutar").ToString()})
                     ' The design window's tree includes firmaadi among the offered columns.
                     Dim tasarim As Form = Acilan(Sub() l.btntasarla.PerformClick(), Function(p) p.Text = "Tasarım")
                     Assert.Contains("firmaadi", tasarim.Controls.OfType(Of TreeView)().Single().Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                     ' With no matching row, btnrapor produces no report and only sets a warning.
                     l.txt_nva_cariadi.Text = "yok" & ad
                     l.btnrapor.PerformClick()
                     Assert.NotEqual("", l.lbluyari.Text)
                 End Sub)
    End Sub
End Class
