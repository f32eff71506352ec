Imports System.IO
Imports System.Threading
Imports Apartman

''' <summary>
''' Starts the SQL Server stand-in from stubs/ on a fresh database file for the whole run.
''' </summary>
Public Class Sunucu
    Implements IDisposable

    Public Const Adres As String = "127.0.0.1,14333"
    Public Shared ReadOnly Kok As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Private ReadOnly islem As Process

    Public Sub New()
        Dim dosya As String = Path.Combine(Path.GetTempPath(), "apartman-test-" & Guid.NewGuid().ToString("N") & ".db")
        Dim bilgi As New ProcessStartInfo("dotnet", String.Format("""{0}"" ""{1}"" ""{2}"" 14333",
            Path.Combine(Kok, "stubs", "SqlServer", "bin", "Debug", "net10.0", "SqlServer.dll"), Path.Combine(Kok, "database", "apartman.sql"), dosya))
        bilgi.UseShellExecute = False
        bilgi.RedirectStandardOutput = True
        islem = Process.Start(bilgi)
        islem.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        islem.Kill()
    End Sub
End Class

<CollectionDefinition("program")>
Public Class ProgramKoleksiyonu
    Implements ICollectionFixture(Of Sunucu)
End Class

''' <summary>
''' Drives the program's forms: each test runs on a thread of its own, so it gets fresh default
''' instances of the forms, as the program has at its start.
''' </summary>
Public Module Ekran

    Public Sub Calistir(ByVal govde As Action)
        Dim hata As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    govde()
                                Catch ex As Exception
                                    hata = ex
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If hata IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(hata).Throw()
    End Sub

    ''' <summary>Logs in on the login screen, as a user does, and returns the main window.</summary>
    Public Function Giris(Optional ByVal kod As String = "1", Optional ByVal sifre As String = "1") As frmapartman
        Dim f As frmgiris = Global.Apartman.My.MyProject.Forms.frmgiris
        f.Show()
        f.txtserver.Text = Sunucu.Adres
        f.txt_nva_kod.Text = kod
        f.txt_nva_sifre.Text = sifre
        f.btngiris.PerformClick()
        Return Global.Apartman.My.MyProject.Forms.frmapartman
    End Function

    ''' <summary>Runs the action, closes the message box that it shows and returns its text.</summary>
    Public Function Mesaj(ByVal eylem As Action) As String
        Dim metin As String = Nothing
        Dim zamanlayici As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick, Sub()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If f.GetType().Name = "MessageBoxForm" Then
                                                 metin = CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                                 f.Close()
                                             End If
                                         Next
                                     End Sub
        zamanlayici.Start()
        eylem()
        zamanlayici.Stop()
        Return metin
    End Function
End Module
