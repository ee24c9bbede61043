Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace 恒源好用发货单打印软件
Public Class PrintDataGridView

    ''' <summary>
    ''' Shared state carries progress between PrintPage events, so two jobs running at once would
    ''' overwrite each other.
    ''' </summary>
    Private Shared _dataGridViewElementCollection As New List(Of PrintCell)
    Private Shared _pageSetupDialog As PageSetupDialog = Nothing
    Private Shared _currentDataGridViewCellIndex As Integer = 0
    Private Shared _firstGridPage As Boolean = True
    Private Shared _continuee As Boolean = True
    Private Shared _cellFrom As Integer = 0
    Private Shared _cellTo As Integer = 0
    Private Shared _cellWidth As Integer = 0
    Private Shared _cellHeight As Integer = 0
    Private Shared _cellPaintIndex As Integer = 0

    ''' <summary>
    ''' Call once per PrintPage event until HasMorePages is False. PoX and PoY give the table's
    ''' first-page top-left; on return PoY lies below the last row drawn.
    ''' </summary>
    Public Shared Sub Print(ByVal dataGridView As DataGridView, ByVal includeColumnText As Boolean, ByVal eValue As PrintPageEventArgs, ByRef PoX As Integer, ByRef PoY As Integer)

        Dim fullGridFormat As New StringFormat()
        fullGridFormat.Alignment = StringAlignment.Near

        If _firstGridPage Then
            _pageSetupDialog = New PageSetupDialog()
            _pageSetupDialog.PageSettings = eValue.PageSettings
            _pageSetupDialog.ShowDialog()
            _pageSetupDialog.Dispose()
        End If

        Try
            Dim currentCell As PrintCell

            ' Only the first call of a job rebuilds the cell list and records where the table
            ' starts.
            If _firstGridPage Then
                _currentDataGridViewCellIndex = 0
                _firstGridPage = False

                _convertDataGridViewElementsToPrintableElements(dataGridView, includeColumnText)

                ' An empty grid prints nothing and resets the flag; HasMorePages is left
                ' unchanged.
                If _dataGridViewElementCollection.Count = 0 Then
                    _firstGridPage = True
                    Exit Sub
                End If
                ' Starting right of the left margin sends later pages to the margin corner;
                ' otherwise they reuse the first page's start point.
                If PoX > eValue.MarginBounds.Left Then
                    PrintDataGridView._continuee = True
                Else
                    PrintDataGridView._continuee = False
                End If
                _cellFrom = PoX
                _cellTo = PoY
                _cellPaintIndex = 0
                _cellWidth = 0
                _cellHeight = 0
            End If

            If _currentDataGridViewCellIndex <> 0 Then
                If PrintDataGridView._continuee = True Then
                    PoX = InlineAssignHelper(_cellFrom, eValue.MarginBounds.Left)
                    PoY = InlineAssignHelper(_cellTo, eValue.MarginBounds.Top)
                Else
                    PoX = _cellFrom
                    PoY = _cellTo
                End If
            End If

            While _currentDataGridViewCellIndex < _dataGridViewElementCollection.Count
                currentCell = _dataGridViewElementCollection(_currentDataGridViewCellIndex)

                ' Cells arrive in row order, so a change of RowIndex marks a new row: x returns to
                ' the row start and y drops by the previous row's height.
                If _cellPaintIndex = currentCell.RowIndex Then
                    PoX = PoX + _cellWidth
                Else
                    PoX = _cellFrom
                    PoY = PoY + _cellHeight

                    ' Fit is tested with the previous row's height. The current cell stays
                    ' unconsumed and opens the next page; zeroing the height keeps it at the top
                    ' margin.
                    If PoY + _cellHeight > eValue.MarginBounds.Bottom Then
                        _cellHeight = 0
                        eValue.HasMorePages = True
                        Return
                    End If
                End If


                Using fillBackBrush As New SolidBrush(currentCell.BackColor)
                    Dim rect As RectangleF = New RectangleF(CSng(PoX), CSng(PoY), currentCell.Width, currentCell.Height)
                    eValue.Graphics.FillRectangle(fillBackBrush, rect)
                    Using borderPen As New Pen(Color.Black, 1)
                        eValue.Graphics.DrawRectangle(borderPen, System.Drawing.Rectangle.Round(rect))
                    End Using
                    fillBackBrush.Color = currentCell.ForeColor

                    eValue.Graphics.DrawString(currentCell.Text, currentCell.Font, fillBackBrush, New System.Drawing.Point(PoX, PoY), fullGridFormat)
                End Using

                _cellWidth = currentCell.Width
                _cellHeight = currentCell.Height
                _cellPaintIndex = currentCell.RowIndex
                _currentDataGridViewCellIndex += 1
            End While

            ' Leaves PoY just below the table for whatever the caller draws next.
            PoY = PoY + _cellHeight
            eValue.HasMorePages = False
            _firstGridPage = True

        Catch exp As Exception
            ' A failure ends the job and resets state so a later job starts fresh.
            eValue.HasMorePages = False
            _firstGridPage = True

            Throw exp
        End Try

    End Sub

    ''' <summary>
    ''' Builds PrintCell items row by row, skipping hidden columns; headings take RowIndex 0 and
    ''' shift data rows down by one.
    ''' </summary>
    Private Shared Sub _convertDataGridViewElementsToPrintableElements(ByVal e As DataGridView, ByVal w As Boolean)

        _dataGridViewElementCollection.Clear()

        Try
            Dim yy As Integer
            Dim xx As Integer
            yy = e.Rows.Count
            xx = e.Columns.Count
            ' The empty new-row placeholder at the end is not printed.
            If yy > 0 AndAlso e.Rows(yy - 1).IsNewRow Then
                yy = yy - 1
            End If

            If w Then
                For y As Integer = 0 To xx - 1 Step 1
                    If e.Columns(y).Visible Then
                        Dim cell As New PrintCell
                        cell.Text = (e.Columns(y).HeaderText)
                        cell.RowIndex = 0
                        cell.ColumnIndex = y
                        cell.Font = e.Columns(y).HeaderCell.Style.Font
                        cell.BackColor = Color.Orange
                        cell.Width = e.Columns(y).Width
                        cell.Height = e.ColumnHeadersHeight
                        _dataGridViewElementCollection.Add(cell)
                    End If
                Next
            End If

            For x As Integer = 0 To yy - 1 Step 1
                For z As Integer = 0 To xx - 1 Step 1
                    If e.Columns(z).Visible Then
                        Dim cell As New PrintCell
                        cell.Text = (e.Rows(x).Cells(z).FormattedValue.ToString)
                        If w Then
                            cell.RowIndex = x + 1
                        Else
                            cell.RowIndex = x
                        End If
                        cell.ColumnIndex = z
                        cell.Font = e.Rows(x).Cells(z).Style.Font
                        Dim c As Color = Color.Empty
                        ' Colours fall back from the cell style to the row default, then to the
                        ' grid default.
                        If Color.Empty <> e.Rows(x).Cells(z).Style.BackColor Then
                            c = e.Rows(x).Cells(z).Style.BackColor
                        Else
                            If Color.Empty <> e.Rows(x).DefaultCellStyle.BackColor Then
                                c = e.Rows(x).DefaultCellStyle.BackColor
                            Else
                                c = e.DefaultCellStyle.BackColor
                            End If
                        End If
                        cell.BackColor = c
                        c = Color.Empty
                        If Color.Empty <> e.Rows(x).Cells(z).Style.ForeColor Then
                            c = e.Rows(x).Cells(z).Style.ForeColor
                        Else
                            If Color.Empty <> e.Rows(x).DefaultCellStyle.ForeColor Then
                                c = e.Rows(x).DefaultCellStyle.ForeColor
                            Else
                                c = e.DefaultCellStyle.ForeColor
                            End If
                        End If
                        cell.ForeColor = c
                        cell.Width = e.Columns(z).Width
                        cell.Height = e.Rows(x).Height
                        _dataGridViewElementCollection.Add(cell)
                    End If
                Next
            Next
        Catch exp As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Assigns and returns the value, so one line updates both the saved start point and PoX or
    ''' PoY.
    ''' </summary>
    Private Shared Function InlineAssignHelper(Of T)(ByRef e As T, ByVal value As T) As T
        e = value
        Return value
    End Function

    ''' <summary>
    ''' Defaults stay where the grid sets nothing, so headings print black.
    ''' </summary>
    Private Class PrintCell
        Private Shared ReadOnly _defaultFont As New System.Drawing.Font("", 9, FontStyle.Regular, GraphicsUnit.Point, 134)
        Private _text As String = ""
        Private _rowIndex As Integer = -1
        Private _columnIndex As Integer = -1
        Private _foreColor As Color = Color.Black
        Private _backColor As Color = Color.White
        Private _width As Integer = 100
        Private _height As Integer = 23
        Private _font As Font

        Public Sub New()
            _font = _defaultFont
        End Sub

        Property [Font]() As Font
            Get
                Return _font
            End Get
            Set(ByVal Value As Font)
                ' A missing style font is ignored, keeping the constructor's font.
                If Not Value Is Nothing Then
                    _font = Value
                End If
            End Set
        End Property

        Property Text() As String
            Get
                Return _text
            End Get
            Set(ByVal Value As String)
                _text = Value
            End Set
        End Property

        Property Width() As Integer
            Get
                Return _width
            End Get
            Set(ByVal Value As Integer)
                _width = Value
            End Set
        End Property

        Property Height() As Integer
            Get
                Return _height
            End Get
            Set(ByVal Value As Integer)
                _height = Value
            End Set
        End Property

        Property RowIndex() As Integer
            Get
                Return _rowIndex
            End Get
            Set(ByVal Value As Integer)
                _rowIndex = Value
            End Set
        End Property

        Property ColumnIndex() As Integer
            Get
                Return _columnIndex
            End Get
            Set(ByVal Value As Integer)
                _columnIndex = Value
            End Set
        End Property

        Property ForeColor() As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal Value As Color)
                _foreColor = Value
            End Set
        End Property

        Property BackColor() As Color
            Get
                Return _backColor
            End Get
            Set(ByVal Value As Color)
                _backColor = Value
            End Set
        End Property
    End Class

End Class
End Namespace
