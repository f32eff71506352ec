Imports Apartman

<Collection("program")>
Public Class GirisTestleri

    <Fact>
    Public Sub Baslangic_giris_ekranini_acar()
        Calistir(Sub()
                     Dim uygulama As New Global.Apartman.My.MyApplication()
                     uygulama.GetType().GetMethod("OnCreateMainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(uygulama, Nothing)
                     Dim ana As Form = CType(uygulama.GetType().GetProperty("MainForm", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(uygulama), Form)
                     Assert.IsType(Of frmgiris)(ana)
                     ana.Show()
                     Assert.True(ana.Visible)
                     Assert.Equal("Apartman Aidat Kullanıcı Giriş", ana.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Demo_kullanici_ana_pencereyi_ve_kullanici_menusunu_acar()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Assert.True(ana.Visible)
                     Assert.True(ana.IsMdiContainer)
                     Assert.False(Global.Apartman.My.MyProject.Forms.frmgiris.Visible)
                     Assert.True(ana.KullanıcıToolStripMenuItem.Available)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Yanlis_sifre_uyari_verir()
        Calistir(Sub()
                     Dim f As frmgiris = Global.Apartman.My.MyProject.Forms.frmgiris
                     Giris("1", "yanlis")
                     Assert.Equal("Bilgileri kontrol ediniz!", f.lbluyari.Text)
                     Assert.True(f.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Sunucu_yoksa_baglanti_basarisiz_der()
        Calistir(Sub()
                     Dim f As frmgiris = Global.Apartman.My.MyProject.Forms.frmgiris
                     f.Show()
                     f.txtserver.Text = "127.0.0.1,1"
                     f.txt_nva_kod.Text = "1"
                     f.txt_nva_sifre.Text = "1"
                     Dim metin As String = Mesaj(Sub() f.btngiris.PerformClick())
                     Assert.StartsWith("Bağlantı başarısız", metin)
                     Assert.True(f.Visible)
                 End Sub)
    End Sub
End Class
