Imports Apartman

''' <summary>
''' Joining the "program" collection makes these tests share the one Sunucu fixture, a server
''' process on a fresh database file. It also keeps them from running in parallel with the other
''' test classes of that collection.
''' </summary>
<Collection("program")>
Public Class GirisTestleri

    <Fact>
    Public Sub Baslangic_giris_ekranini_acar()
        Calistir(Sub()
                     Dim uygulama As New Global.Apartman.My.MyApplication()
                     ' OnCreateMainForm and MainForm are not public, so reflection is used to see
                     ' which form the application's startup creates, without calling Run and
                     ' starting a message loop.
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
                     ' Login hides the login screen rather than closing it. The asserts also
                     ' require the "1"/"1" account to see the Kullanıcı menu item.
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
                     ' Port 1 on the loopback address is taken to have no server. Mesaj closes the
                     ' resulting message box so PerformClick can return, and it hands back the
                     ' box's text.
                     f.txtserver.Text = "127.0.0.1,1"
                     f.txt_nva_kod.Text = "1"
                     f.txt_nva_sifre.Text = "1"
                     Dim metin As String = Mesaj(Sub() f.btngiris.PerformClick())
                     Assert.StartsWith("Bağlantı başarısız", metin)
                     Assert.True(f.Visible)
                 End Sub)
    End Sub
    <Fact>
    Public Sub Cikis_ana_pencereyi_ve_programi_kapatir()
        Calistir(Sub()
                     Dim ana As frmapartman = Giris()
                     Dim girisEkrani As frmgiris = Global.Apartman.My.MyProject.Forms.frmgiris
                     ana.ÇıkışToolStripMenuItem.PerformClick()
                     Assert.True(ana.IsDisposed)
                     ' Exit must dispose the hidden login form as well as the main window, so
                     ' nothing of the program stays open.
                     Assert.True(girisEkrani.IsDisposed)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Demo_siniri_asilinca_uyarir_ve_programi_kapatir()
        Calistir(Sub()
                     Giris().Close()
                     Call New veritabani().islem("delete from hrk_aidat")
                     ' hrk_aidat is emptied and refilled with 201 rows, with makbuzno 1 to 201.
                     ' The asserts require that count to make the next login show the demo message
                     ' and dispose the login screen.
                     For i As Integer = 1 To 201
                         Call New veritabani().islem("insert into hrk_aidat(makbuzno) values('" & i & "')")
                     Next
                     Dim girisEkrani As frmgiris = Global.Apartman.My.MyProject.Forms.frmgiris
                     Try
                         Assert.StartsWith("Programın Demo Sürümünü Kullanıyorsunuz", Mesaj(Sub() Giris()))
                         Assert.True(girisEkrani.IsDisposed)
                     Finally
                         Call New veritabani().islem("delete from hrk_aidat")
                     End Try
                 End Sub)
    End Sub
End Class
