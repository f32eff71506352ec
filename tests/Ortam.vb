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

    ''' <summary>
    ''' Runs the action and returns the first window that it opens and that fits; a modal one (a
    ''' message box or a dialog) is closed, so that the action can return.
    ''' </summary>
    Public Function Acilan(ByVal eylem As Action, ByVal kosul As Func(Of Form, Boolean)) As Form
        Dim onceki As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim bulunan As Form = Nothing
        Dim zamanlayici As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler zamanlayici.Tick, Sub()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If f.Modal AndAlso kosul(f) Then
                                                 bulunan = f
                                                 f.Close()
                                             End If
                                         Next
                                     End Sub
        zamanlayici.Start()
        eylem()
        zamanlayici.Stop()
        If bulunan Is Nothing Then bulunan = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not onceki.Contains(f) AndAlso kosul(f))
        Return bulunan
    End Function

    ''' <summary>Runs the action and returns the text of the message box that it shows, or Nothing.</summary>
    Public Function Mesaj(ByVal eylem As Action) As String
        Dim f As Form = Acilan(eylem, Function(k) k.GetType().Name = "MessageBoxForm")
        If f Is Nothing Then Return Nothing
        Return CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
    End Function
End Module

''' <summary>Reads and clicks the program's grids as a user does.</summary>
Public Module Izgara

    ''' <summary>Makes the row current and raises the grid's CellClick, or CellDoubleClick.</summary>
    Public Sub Tikla(ByVal grid As DataGridView, ByVal satir As Integer, Optional ByVal cift As Boolean = False)
        Dim kolon As Integer = grid.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index
        grid.CurrentCell = grid.Rows(satir).Cells(kolon)
        GetType(DataGridView).GetMethod(If(cift, "OnCellDoubleClick", "OnCellClick"), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(kolon, satir)})
    End Sub

    Public Function Tablo(ByVal grid As DataGridView) As DataTable
        Return CType(grid.DataSource, DataTable)
    End Function

    ''' <summary>The values of one column of the grid's rows, as text.</summary>
    Public Function Degerler(ByVal grid As DataGridView, ByVal kolon As String) As List(Of String)
        Return Tablo(grid).Rows.Cast(Of DataRow)().Select(Function(r) r(kolon).ToString()).ToList()
    End Function

    Public Function Satir(ByVal grid As DataGridView, ByVal kolon As String, ByVal deger As String) As Integer
        Return Degerler(grid, kolon).IndexOf(deger)
    End Function

    Public Function Sql(ByVal komut As String) As DataTable
        Return New Apartman.veritabani().oku_tabloya(komut)
    End Function

    ''' <summary>A text no other test uses, for the rows a test makes.</summary>
    Public Function Yeni() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function
End Module
