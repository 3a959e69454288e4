' Plain stand-in for the Crystal Reports engine and viewer: no .rpt layout is read or drawn.
' A report is its file name and the data it was given; the viewer shows the name and a grid per table.
Imports System.Data
Imports System.Windows.Forms

Namespace CrystalDecisions.CrystalReports.Engine
    Public Class ReportDocument
        Public Property FileName As String = ""
        Public ReadOnly Property Tabellen As New DataSet

        Public Sub Load(ByVal pad As String)
            ' The file is not read or checked here, while the real ReportDocument.Load reads the
            ' .rpt and throws when it cannot be loaded.
            FileName = pad
        End Sub

        ''' <summary>A DataSet, a DataTable or a list of objects (one column per public property).</summary>
        Public Sub SetDataSource(ByVal bron As Object)
            If TypeOf bron Is DataSet Then
                For Each t As DataTable In CType(bron, DataSet).Tables
                    Tabellen.Tables.Add(t.Copy())
                Next
            ElseIf TypeOf bron Is DataTable Then
                Tabellen.Tables.Add(CType(bron, DataTable).Copy())
            ElseIf TypeOf bron Is IEnumerable Then
                Dim t As New DataTable("gegevens")
                For Each item As Object In CType(bron, IEnumerable)
                    Dim props = item.GetType().GetProperties()
                    If t.Columns.Count = 0 Then
                        For Each p In props
                            t.Columns.Add(p.Name)
                        Next
                    End If
                    t.Rows.Add(Array.ConvertAll(props, Function(p) p.GetValue(item, Nothing)))
                Next
                Tabellen.Tables.Add(t)
            End If
        End Sub

        Public Sub Close()
            Tabellen.Clear()
            Tabellen.Tables.Clear()
        End Sub
    End Class
End Namespace

Namespace CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits UserControl

        Private _bron As Object

        Public Property ReportSource As Object
            Get
                Return _bron
            End Get
            Set(ByVal value As Object)
                _bron = value
                Controls.Clear()
                Dim rapport = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                ' A report file path given as a string shows nothing here, while the real viewer
                ' loads the report from that path.
                If rapport Is Nothing Then Return
                Dim vak As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .AutoScroll = True, .WrapContents = False}
                vak.Controls.Add(New Label With {.Text = IO.Path.GetFileName(Replace(rapport.FileName, "\", "/")), .AutoSize = True, .Font = New Drawing.Font(Font, Drawing.FontStyle.Bold)})
                For Each t As DataTable In rapport.Tabellen.Tables
                    vak.Controls.Add(New Label With {.Text = t.TableName, .AutoSize = True})
                    vak.Controls.Add(New DataGridView With {.DataSource = t, .ReadOnly = True, .Width = 900, .Height = 250, .AllowUserToAddRows = False})
                Next
                Controls.Add(vak)
            End Set
        End Property
    End Class
End Namespace
