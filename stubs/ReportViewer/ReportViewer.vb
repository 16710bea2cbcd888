' Stand-in for Microsoft.Reporting.WinForms.ReportViewer (the ReportViewer renderer is not to be
' had here). It reads no .rdlc: RefreshReport shows the report path and the parameters at the top
' and each ReportDataSource's table in a grid below, one tab per data source.
Imports System.Windows.Forms

Namespace Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Private _localReport As New LocalReport
        Private _zoomPercent As Integer = 100
        Private ReadOnly headerBox As New TextBox
        Private ReadOnly sourceTabs As New TabControl

        Public Event RenderingComplete As EventHandler(Of RenderingCompleteEventArgs)

        Public Sub New()
            headerBox.Multiline = True
            headerBox.ReadOnly = True
            headerBox.WordWrap = False
            headerBox.ScrollBars = ScrollBars.Both
            headerBox.Dock = DockStyle.Top
            headerBox.Height = 150
            sourceTabs.Dock = DockStyle.Fill
            Me.Controls.Add(sourceTabs)
            Me.Controls.Add(headerBox)
        End Sub

        Public ReadOnly Property LocalReport() As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        ''' <summary>
        ''' ShowProgress is only stored, and this stub never shows a progress indicator. The
        ''' ReportViewer control shows one while it processes a report.
        ''' </summary>
        Public Property ShowProgress() As Boolean = True

        Public Property ZoomMode() As ZoomMode = ZoomMode.Percent

        Public Property ZoomPercent() As Integer
            Get
                Return _zoomPercent
            End Get
            Set(ByVal value As Integer)
                _zoomPercent = value
                ApplyZoom()
            End Set
        End Property

        ' The grid view has one layout, so the display mode is only kept.
        Public ReadOnly Property DisplayMode() As DisplayMode

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
            _DisplayMode = mode
        End Sub

        ' Drops the report, its data sources and parameters, and clears the view.
        Public Sub Reset()
            _localReport = New LocalReport
            headerBox.Clear()
            sourceTabs.TabPages.Clear()
        End Sub

        ' Shows the report path, the parameters and the data of each data source.
        Public Sub RefreshReport()
            Dim lines As New List(Of String)
            lines.Add("Report: " & _localReport.ReportPath)
            For Each parameter As ReportParameter In _localReport.Parameters
                lines.Add(parameter.Name & ": " & parameter.Value)
            Next
            headerBox.Lines = lines.ToArray()
            sourceTabs.TabPages.Clear()
            For Each source As ReportDataSource In _localReport.DataSources
                Dim page As New TabPage(source.Name)
                Dim grid As New DataGridView
                grid.Dock = DockStyle.Fill
                grid.ReadOnly = True
                grid.AllowUserToAddRows = False
                grid.AllowUserToDeleteRows = False
                grid.DataSource = source.Value
                page.Controls.Add(grid)
                sourceTabs.TabPages.Add(page)
            Next
            ApplyZoom()
            ' RenderingComplete is raised synchronously, before RefreshReport returns. The
            ' ReportViewer control processes the report in the background and raises the event
            ' later.
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs)
        End Sub

        Private Sub ApplyZoom()
            If _zoomPercent <= 0 Then Return
            Dim zoomedFont As New System.Drawing.Font(Me.Font.FontFamily, Me.Font.Size * _zoomPercent / 100.0F)
            For Each page As TabPage In sourceTabs.TabPages
                For Each grid As Control In page.Controls
                    grid.Font = zoomedFont
                Next
            Next
        End Sub
    End Class

    Public Class LocalReport
        Public Property ReportPath() As String = ""
        Public Property EnableExternalImages() As Boolean
        Public ReadOnly Property DataSources() As New System.Collections.ObjectModel.Collection(Of ReportDataSource)
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        ' A parameter set again replaces the earlier value of the same name.
        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            For Each parameter As ReportParameter In parameters
                Me.Parameters.RemoveAll(Function(p) p.Name = parameter.Name)
                Me.Parameters.Add(parameter)
            Next
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name() As String = ""
        Public Property Value() As Object
    End Class

    Public Class ReportParameter
        Friend ReadOnly Name As String
        Friend ReadOnly Value As String

        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class RenderingCompleteEventArgs
        Inherits EventArgs
    End Class

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    ''' <summary>
    ''' Only Percent exists here. The library's enum also has FullPage and PageWidth.
    ''' </summary>
    Public Enum ZoomMode
        Percent
    End Enum

End Namespace
