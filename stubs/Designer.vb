' Stand-in for the report designer ActiveX (grdesLib, AxgrdesLib), which cannot run here: it
' shows the report's items as text lines, read-only in preview and editable in design mode.
Namespace grdesLib

Public Enum GRDesignerViewStyle
    PreviewOnly = 4
    Full = 15
End Enum

Public Enum GRDesignerViewMode
    Design = 1
    Preview = 4
End Enum

End Namespace

Namespace AxgrdesLib

Public Class AxGRDesigner
    Inherits UserControl
    Implements ComponentModel.ISupportInitialize

    Public Report As grproLib.GridppReport
    Public OcxState As AxHost.State
    Public ViewStyle As grdesLib.GRDesignerViewStyle
    Private _viewMode As grdesLib.GRDesignerViewMode = grdesLib.GRDesignerViewMode.Preview
    Private ReadOnly _text As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .WordWrap = False}

    Public Sub New()
        Controls.Add(_text)
    End Sub

    Public Property ViewMode() As grdesLib.GRDesignerViewMode
        Get
            Return _viewMode
        End Get
        Set(ByVal value As grdesLib.GRDesignerViewMode)
            _viewMode = value
            _text.ReadOnly = value <> grdesLib.GRDesignerViewMode.Design
        End Set
    End Property

    ''' <summary>Shows the report again.</summary>
    Public Sub Reload()
        _text.Text = Report.ToText()
    End Sub

    ''' <summary>Applies the edited text to the report.</summary>
    Public Sub Post()
        Report.FromText(_text.Text)
    End Sub

    Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
    End Sub
End Class

End Namespace
