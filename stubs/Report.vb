' Stand-in for the COM report engine (grproLib), which cannot run here: it keeps a template's
' items in memory, reads and writes them in its own plain-text format, and "prints" to standard
' output. Template lines, tab-separated:
'   Report      <connection string>  <query>
'   DetailGrid  <connection string>  <query>
'   Parameter   <name>               <value>
'   MemoBox     <name>               <text>
'   PictureBox  <name>               <image file>
Namespace grproLib

Public Class GridppReport
    Public ConnectionString As String = ""
    Public QuerySQL As String = ""
    Public DetailGrid As DetailGrid
    Private ReadOnly _parameters As New List(Of Parameter)
    Private ReadOnly _controls As New List(Of Control)

    Public Sub LoadFromFile(ByVal path As String)
        FromText(IO.File.ReadAllText(path))
    End Sub

    Public Sub SaveToFile(ByVal path As String)
        IO.File.WriteAllText(path, ToText())
    End Sub

    Public Function ParameterByName(ByVal name As String) As Parameter
        Return _parameters.Find(Function(p) p.Name = name)
    End Function

    Public Function ControlByName(ByVal name As String) As Control
        Return _controls.Find(Function(c) c.Name = name)
    End Function

    Public Sub Print(ByVal showPrintDialog As Boolean)
        Console.Write(ToText())
    End Sub

    Public Function ToText() As String
        Dim sb As New Text.StringBuilder()
        sb.AppendLine("Report" & vbTab & ConnectionString & vbTab & QuerySQL)
        If DetailGrid IsNot Nothing Then
            sb.AppendLine("DetailGrid" & vbTab & DetailGrid.Recordset.ConnectionString & vbTab & DetailGrid.Recordset.QuerySQL)
        End If
        For Each p As Parameter In _parameters
            sb.AppendLine("Parameter" & vbTab & p.Name & vbTab & p.AsString)
        Next
        For Each c As Control In _controls
            sb.AppendLine(c.Kind & vbTab & c.Name & vbTab & If(c.Kind = "PictureBox", c.ImageFile, c.Text))
        Next
        Return sb.ToString()
    End Function

    Public Sub FromText(ByVal text As String)
        ConnectionString = "" : QuerySQL = "" : DetailGrid = Nothing
        _parameters.Clear() : _controls.Clear()
        For Each line As String In text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Dim f() As String = (line & vbTab & vbTab).Split(vbTab(0))
            Select Case f(0)
                Case "Report"
                    ConnectionString = f(1) : QuerySQL = f(2)
                Case "DetailGrid"
                    DetailGrid = New DetailGrid()
                    DetailGrid.Recordset.ConnectionString = f(1) : DetailGrid.Recordset.QuerySQL = f(2)
                Case "Parameter"
                    _parameters.Add(New Parameter With {.Name = f(1), .AsString = f(2)})
                Case "MemoBox"
                    _controls.Add(New Control With {.Kind = f(0), .Name = f(1), .Text = f(2)})
                Case "PictureBox"
                    _controls.Add(New Control With {.Kind = f(0), .Name = f(1), .ImageFile = f(2)})
            End Select
        Next
    End Sub
End Class

Public Class GridppReportClass
    Inherits GridppReport
End Class

Public Class DetailGrid
    Public ReadOnly Recordset As New Recordset
End Class

Public Class Recordset
    Public ConnectionString As String = ""
    Public QuerySQL As String = ""
End Class

Public Class Parameter
    Public Name As String = ""
    Public AsString As String = ""

    Public Property AsInteger() As Integer
        Get
            Return CInt(Val(AsString))
        End Get
        Set(ByVal value As Integer)
            AsString = value.ToString()
        End Set
    End Property
End Class

''' <summary>
''' A memo box or a picture box; AsMemoBox and AsPictureBox give the same item.
''' </summary>
Public Class Control
    Public Kind As String = ""
    Public Name As String = ""
    Public Text As String = ""
    Public ImageFile As String = ""

    Public ReadOnly Property AsMemoBox() As Control
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property AsPictureBox() As Control
        Get
            Return Me
        End Get
    End Property
End Class

End Namespace
