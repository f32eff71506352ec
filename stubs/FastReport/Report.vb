''' <summary>
''' Stand-in for FastReport's Report, which no registry serves; not the real renderer or designer.
''' It keeps the registered data and the layout's name; Show opens a plain preview window with the
''' rows of the data under the layout's name, and Design a plain window that lists the registered
''' tables and their columns.
''' </summary>
Public Class Report
    Private ReadOnly veriler As New List(Of DataSet)
    Private sablon As String = ""

    Public Property AutoFillDataSet As Boolean

    Public Sub RegisterData(ByVal data As DataSet)
        veriler.Add(data)
    End Sub

    ''' <summary>The layouts are the user's own, made with the designer; only the name is kept.</summary>
    Public Sub Load(ByVal fileName As String)
        sablon = fileName
    End Sub

    Public Sub Show()
        Dim pencere As New Form With {.Text = "Önizleme - " & sablon, .Width = 700, .Height = 400}
        Dim sekmeler As New TabControl With {.Dock = DockStyle.Fill}
        For Each tablo As DataTable In Tablolar()
            Dim sayfa As New TabPage(tablo.TableName)
            sayfa.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = tablo, .ReadOnly = True})
            sekmeler.TabPages.Add(sayfa)
        Next
        pencere.Controls.Add(sekmeler)
        pencere.Show()
    End Sub

    Public Sub Design(ByVal modal As Boolean)
        Dim pencere As New Form With {.Text = "Tasarım", .Width = 400, .Height = 400}
        Dim agac As New TreeView With {.Dock = DockStyle.Fill}
        For Each tablo As DataTable In Tablolar()
            Dim dugum As TreeNode = agac.Nodes.Add(tablo.TableName)
            For Each kolon As DataColumn In tablo.Columns
                dugum.Nodes.Add(kolon.ColumnName)
            Next
        Next
        agac.ExpandAll()
        pencere.Controls.Add(agac)
        If modal Then pencere.ShowDialog() Else pencere.Show()
    End Sub

    Private Function Tablolar() As List(Of DataTable)
        Dim liste As New List(Of DataTable)
        For Each ds As DataSet In veriler
            For Each tablo As DataTable In ds.Tables
                liste.Add(tablo)
            Next
        Next
        Return liste
    End Function
End Class
