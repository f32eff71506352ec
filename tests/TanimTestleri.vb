Imports Apartman

''' <summary>Tanımlar: flats, companies, users and transaction types.</summary>
<Collection("program")>
Public Class TanimTestleri

    ''' <summary>
    ''' Logs in with the default account and clicks ToolStripMenuItem2. The tests rely on that click
    ''' leaving the default frmdaire instance open.
    ''' </summary>
    Private Shared Function DaireEkranı() As frmdaire
        Giris().ToolStripMenuItem2.PerformClick()
        Return Global.Apartman.My.MyProject.Forms.frmdaire
    End Function

    ''' <summary>
    ''' Fills every field of the flat screen with fixed values and takes only the name and flat
    ''' number from the caller. An empty daireno lets a test reach the validation messages.
    ''' </summary>
    Private Shared Sub DaireDoldur(ByVal f As frmdaire, ByVal ad As String, ByVal daireno As String)
        f.txt_nva_blokno.Text = "A"
        f.txt_nva_daireno.Text = daireno
        f.txt_int_kat.Text = "2"
        f.txt_nva_ad.Text = ad
        f.txt_nva_soyad.Text = "Yılmaz"
        f.txt_nva_telefon.Text = "555"
    End Sub

    <Fact>
    Public Sub Daire_kaydedilir_listelenir_guncellenir_ve_silinir()
        Calistir(Sub()
                     Dim f As frmdaire = DaireEkranı()
                     ' "D" plus Yeni's eight hex digits gives a name no other test uses, so every
                     ' lookup by ad below finds only this test's rows in the shared database.
                     Dim ad As String = "D" & Yeni()
                     DaireDoldur(f, ad, "7")
                     f.btnkaydet.PerformClick()
                     Dim i As Integer = Satir(f.dgv_tbl_uye, "ad", ad)
                     ' Satir gives -1 when the name is missing from the grid's DataTable. The
                     ' form's warning text is the failure message, so a refused save shows why.
                     Assert.True(i >= 0, f.lbluyari.Text)
                     f.btnyeni.PerformClick()
                     Assert.Equal("", f.txt_nva_ad.Text)
                     ' Clearing with btnyeni first means the fields can only come back from the
                     ' CellClick handler loading row i.
                     Tikla(f.dgv_tbl_uye, i)
                     Assert.Equal(ad, f.txt_nva_ad.Text)
                     Assert.Equal("2", f.txt_int_kat.Text)
                     f.txt_nva_soyad.Text = "Kaya"
                     f.btnguncelle.PerformClick()
                     Assert.Equal("Kaya", Sql("select soyad from tbl_daire where ad='" & ad & "'").Rows(0)(0))
                     ' The row is looked up again so that the click does not depend on i still
                     ' pointing at this flat after the update.
                     Tikla(f.dgv_tbl_uye, Satir(f.dgv_tbl_uye, "ad", ad))
                     f.btnsil.PerformClick()
                     Assert.Equal(-1, Satir(f.dgv_tbl_uye, "ad", ad))
                     Assert.Equal(0, Sql("select * from tbl_daire where ad='" & ad & "'").Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Daire_kaydinda_ilk_bos_alan_sorulur_ve_hicbir_sey_yazilmaz()
        Calistir(Sub()
                     Dim f As frmdaire = DaireEkranı()
                     Dim ad As String = "D" & Yeni()
                     DaireDoldur(f, ad, "")
                     f.txt_int_kat.Text = ""
                     ' With both daireno and kat empty, only the flat number is asked for, so the
                     ' form reports just the first empty field. Once that is filled, kat is asked
                     ' for next, and neither refused save writes a row.
                     Assert.Equal("Daire no giriniz", Mesaj(Sub() f.btnkaydet.PerformClick()))
                     f.txt_nva_daireno.Text = "3"
                     Assert.Equal("Katı giriniz", Mesaj(Sub() f.btnkaydet.PerformClick()))
                     Assert.Equal(0, Sql("select * from tbl_daire where ad='" & ad & "'").Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Aidati_olan_daire_silinmez()
        Calistir(Sub()
                     Dim f As frmdaire = DaireEkranı()
                     Dim ad As String = "D" & Yeni()
                     DaireDoldur(f, ad, "8")
                     f.btnkaydet.PerformClick()
                     Dim id As Integer = CInt(Sql("select daire_id from tbl_daire where ad='" & ad & "'").Rows(0)(0))
                     ' A hrk_aidat row pointing at the new flat's daire_id must block deletion.
                     ' The warning goes to lbluyari, not to a message box, and the tbl_daire row
                     ' remains.
                     Call New veritabani().islem("insert into hrk_aidat(makbuzno,daire_id,tutar) values('0'," & id & ",100)")
                     Tikla(f.dgv_tbl_uye, Satir(f.dgv_tbl_uye, "ad", ad))
                     f.btnsil.PerformClick()
                     Assert.Equal("Daire Aidatta İşlem Görmüş", f.lbluyari.Text)
                     Assert.Equal(1, Sql("select * from tbl_daire where daire_id=" & id).Rows.Count)
                     Call New veritabani().islem("delete from hrk_aidat where daire_id=" & id)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Daire_ad_soyad_ile_aranir_ve_Ara_dolu_alanlarla_sorgular()
        Calistir(Sub()
                     Dim f As frmdaire = DaireEkranı()
                     Dim ad As String = "D" & Yeni()
                     DaireDoldur(f, ad, "11")
                     f.btnkaydet.PerformClick()
                     DaireDoldur(f, ad & "x", "12")
                     f.txt_nva_soyad.Text = "Kaya"
                     f.btnkaydet.PerformClick()
                     ' The second flat differs in both name (ad plus "x") and surname (Kaya). So
                     ' this text must match only the first flat, whose name and surname read as ad
                     ' followed by Yılmaz.
                     f.txtara.Text = ad & " Yıl"
                     Assert.Equal({ad}, Degerler(f.dgv_tbl_uye, "ad"))
                     ' txtara is emptied so its filter does not narrow the results of btnara
                     ' below.
                     f.txtara.Text = ""
                     f.btnyeni.PerformClick()
                     f.txt_nva_ad.Text = ad
                     f.btnara.PerformClick()
                     ' The name alone finds both flats, because ad is a prefix of ad plus "x". Ara
                     ' also clears the fields after querying.
                     Assert.Equal({ad, ad & "x"}, Degerler(f.dgv_tbl_uye, "ad"))
                     Assert.Equal("", f.txt_nva_ad.Text)
                     f.txt_nva_daireno.Text = "12"
                     f.txt_nva_ad.Text = ad
                     ' With daireno "12" added, only the second flat matches, so every filled
                     ' field narrows the query.
                     f.btnara.PerformClick()
                     Assert.Equal({ad & "x"}, Degerler(f.dgv_tbl_uye, "ad"))
                 End Sub)
    End Sub

    <Fact>
    Public Sub Enter_bir_sonraki_alana_gecer()
        Calistir(Sub()
                     Dim f As frmdaire = DaireEkranı()
                     Dim tus As New KeyPressEventArgs(ChrW(13))
                     ' OnKeyPress is protected, so it is invoked by reflection with a carriage
                     ' return. The handler must mark the key handled and focus txt_nva_daireno,
                     ' the next field.
                     GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txt_nva_blokno, {tus})
                     Assert.True(tus.Handled)
                     Assert.Same(f.txt_nva_daireno, f.ActiveControl)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Firma_kaydedilir_aranir_guncellenir_ve_gelir_gideri_varsa_silinmez()
        Calistir(Sub()
                     Giris().CariKayıtToolStripMenuItem.PerformClick()
                     Dim f As frmfirma = Global.Apartman.My.MyProject.Forms.frmfirma
                     Dim ad As String = "F" & Yeni()
                     f.txt_nva_firmakodu.Text = "K1"
                     f.txt_nva_firmaadi.Text = ad
                     f.txt_nva_telefon.Text = "555"
                     ' Saving with the address empty must stop with a message box. The fields
                     ' filled after it complete the firm.
                     Assert.Equal("Adresi giriniz", Mesaj(Sub() f.SaveButton.PerformClick()))
                     f.txt_nva_adres.Text = "Ankara"
                     f.txt_nva_yetkiliadisoyadi.Text = "Ali Veli"
                     f.SaveButton.PerformClick()
                     ' Five characters, "F" and the first four random ones, must be enough for the
                     ' asserts to see this firm alone in CompaniesGrid.
                     f.txtara.Text = ad.Substring(0, 5)
                     Assert.Equal({ad}, Degerler(f.CompaniesGrid, "firmaadi"))
                     Tikla(f.CompaniesGrid, 0)
                     Assert.Equal("Ali Veli", f.txt_nva_yetkiliadisoyadi.Text)
                     f.txt_nva_adres.Text = "İzmir"
                     f.btnguncelle.PerformClick()
                     ' Querying by the new address proves the update reached tbl_firma. It also
                     ' yields the id for the hrk_gelirgider row that blocks deletion.
                     Dim id As Integer = CInt(Sql("select firma_id from tbl_firma where firmaadi='" & ad & "' and adres='İzmir'").Rows(0)(0))
                     Call New veritabani().islem("insert into hrk_gelirgider(makbuzno,firma_id,tutar) values('0'," & id & ",100)")
                     Tikla(f.CompaniesGrid, Satir(f.CompaniesGrid, "firmaadi", ad))
                     f.btnsil.PerformClick()
                     Assert.Equal("Firma Gelir Giderde İşlem Görmüş", f.lbluyari.Text)
                     Call New veritabani().islem("delete from hrk_gelirgider where firma_id=" & id)
                     ' Once the blocking row is deleted, the same click and delete go through.
                     Tikla(f.CompaniesGrid, Satir(f.CompaniesGrid, "firmaadi", ad))
                     f.btnsil.PerformClick()
                     Assert.Equal(0, Sql("select * from tbl_firma where firma_id=" & id).Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Kullanici_eklenir_yetki_adiyla_listelenir_aranir_ve_silinir()
        Calistir(Sub()
                     Giris().KullanıcıToolStripMenuItem.PerformClick()
                     Dim f As frmkullanici = Global.Apartman.My.MyProject.Forms.frmkullanici
                     Assert.Equal("", f.PermissionComboBox.Text)
                     Dim kod As String = "K" & Yeni()
                     ' With txtara set to a text no user has, Sil must still put some warning in
                     ' lbluyari.
                     f.txtara.Text = "yok" & kod
                     f.btnsil.PerformClick()
                     Assert.NotEqual("", f.lbluyari.Text)
                     f.txt_nva_kullanicikod.Text = kod
                     f.txt_nva_ad.Text = "Ayşe"
                     f.txt_nva_soyad.Text = "Demir"
                     f.txt_nva_kullanicisifre.Text = "gizli"
                     ' Permission id 2 must show in the grid as "Kullanıcı" under kullaniciyetki,
                     ' so the list holds the permission's name, not its id. Saving then clears the
                     ' fields.
                     f.PermissionComboBox.SelectedValue = 2
                     f.SaveButton.PerformClick()
                     Assert.Equal("", f.txt_nva_kullanicikod.Text)
                     Dim i As Integer = Satir(f.dgv_tbl_carikart, "kullanicikod", kod)
                     Assert.Equal("Kullanıcı", Tablo(f.dgv_tbl_carikart).Rows(i)("kullaniciyetki"))
                     ' Clicking the row loads the password back and selects permission 2 again in
                     ' the combo.
                     Tikla(f.dgv_tbl_carikart, i)
                     Assert.Equal("gizli", f.txt_nva_kullanicisifre.Text)
                     Assert.Equal(2, CInt(f.PermissionComboBox.SelectedValue))
                     f.txt_nva_telefon.Text = "321"
                     f.btnguncelle.PerformClick()
                     Assert.Equal("321", Sql("select telefon from tbl_kullaniciaidat where kullanicikod='" & kod & "'").Rows(0)(0))
                     f.txtara.Text = kod
                     Assert.Equal({kod}, Degerler(f.dgv_tbl_carikart, "kullanicikod"))
                     Tikla(f.dgv_tbl_carikart, 0)
                     ' NewButton must empty every TextBox on pnl_tbl_kullanici as well as the
                     ' permission combo.
                     f.NewButton.PerformClick()
                     Assert.True(f.pnl_tbl_kullanici.Controls.OfType(Of TextBox)().All(Function(t) t.Text = ""))
                     Assert.Equal("", f.PermissionComboBox.Text)
                     f.txt_nva_kullanicikod.Text = kod
                     ' Ara with only the user code filled must find exactly this user before it is
                     ' deleted.
                     f.btnara.PerformClick()
                     Assert.Equal({kod}, Degerler(f.dgv_tbl_carikart, "kullanicikod"))
                     Tikla(f.dgv_tbl_carikart, 0)
                     f.btnsil.PerformClick()
                     Assert.Equal(0, Sql("select * from tbl_kullaniciaidat where kullanicikod='" & kod & "'").Rows.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Islem_turu_eklenir_aranir_guncellenir_ve_silinir()
        Calistir(Sub()
                     Giris().İşlemTürüToolStripMenuItem.PerformClick()
                     Dim f As frmislemturu = Global.Apartman.My.MyProject.Forms.frmislemturu
                     Assert.Equal("İşlem Türü giriniz", Mesaj(Sub() f.btnkaydet.PerformClick()))
                     Dim ad As String = "T" & Yeni()
                     f.txt_nva_islemturu.Text = ad
                     f.btnkaydet.PerformClick()
                     f.txt_nva_islemturu.Text = ad.Substring(0, 4)
                     ' Ara with only the first four characters finds nothing, while the full name
                     ' finds the row, so Ara matches islemturu exactly. txtara below, by contrast,
                     ' matches those four characters.
                     f.btnara.PerformClick()
                     Assert.Empty(Tablo(f.dgv_tbl_kasaislem).Rows)
                     f.txt_nva_islemturu.Text = ad
                     f.btnara.PerformClick()
                     Assert.Equal({ad}, Degerler(f.dgv_tbl_kasaislem, "islemturu"))
                     f.txtara.Text = ad.Substring(0, 4)
                     Assert.Equal({ad}, Degerler(f.dgv_tbl_kasaislem, "islemturu"))
                     Tikla(f.dgv_tbl_kasaislem, 0)
                     f.txt_nva_islemturu.Text = ad & "2"
                     f.btnguncelle.PerformClick()
                     ' Only rows starting with ad are compared, so other tests' types do not
                     ' matter. The old name must be gone and the new one present once.
                     Assert.Equal({ad & "2"}, Degerler(f.dgv_tbl_kasaislem, "islemturu").Where(Function(t) t.StartsWith(ad)))
                     Tikla(f.dgv_tbl_kasaislem, Satir(f.dgv_tbl_kasaislem, "islemturu", ad & "2"))
                     f.btnsil.PerformClick()
                     ' The like pattern covers both the old and the updated name, so neither may
                     ' remain.
                     Assert.Equal(0, Sql("select * from sbt_islemturu where islemturu like '" & ad & "%'").Rows.Count)
                 End Sub)
    End Sub
End Class
