' Prints the visible cells of a DataGridView across one or more pages from a PrintPage handler. On
' the first call of a job it shows a page setup dialog for the event's page settings. It then
' flattens the grid into a shared list of PrintCell snapshots and records where drawing started.
' Each call draws cells from a shared index until the next row would pass the bottom margin, then
' sets HasMorePages and returns. All progress lives in shared fields, so the caller must keep
' calling Print on each page event until HasMorePages is False, and two jobs at once would share
' that progress.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace 恒源好用发货单打印软件
Public Class PrintDataGridView

    ''' <summary>
    ''' Cells in row-major order, rebuilt at the start of each job and walked across pages by the
    ''' index below.
    ''' </summary>
    Private Shared _dataGridViewElementCollection As New List(Of PrintCell)
    Private Shared _pageSetupDialog As PageSetupDialog = Nothing
    ''' <summary>
    ''' Next cell to draw. Zero means nothing has been drawn yet in this job, which is how Print
    ''' tells the first page from later ones.
    ''' </summary>
    Private Shared _currentDataGridViewCellIndex As Integer = 0
    ''' <summary>
    ''' True between jobs. Print sets it False when conversion starts and back to True when the job
    ''' finishes, has no cells, or fails.
    ''' </summary>
    Private Shared _firstGridPage As Boolean = True
    ''' <summary>
    ''' True when the first call's X lay right of the left margin. Later pages then restart at the
    ''' margin's top-left corner instead of the original start point.
    ''' </summary>
    Private Shared _continueAtMargin As Boolean = True
    Private Shared _startX As Integer = 0
    Private Shared _startY As Integer = 0
    ''' <summary>
    ''' Size of the previously drawn cell, used to step X along a row and Y down to the next row.
    ''' </summary>
    Private Shared _cellWidth As Integer = 0
    Private Shared _cellHeight As Integer = 0
    ''' <summary>
    ''' Row of the previous cell. A change in it starts a new line.
    ''' </summary>
    Private Shared _lastRowIndex As Integer = 0

    ''' <summary>
    ''' Draws as much of the grid as fits on this page, starting at PoX/PoY and leaving them at the
    ''' current position. After the last row, PoY holds the table's bottom, so the caller can keep
    ''' drawing below it.
    ''' </summary>
    Public Shared Sub Print(ByVal dataGridView As DataGridView, ByVal includeColumnText As Boolean, ByVal eValue As PrintPageEventArgs, ByRef PoX As Integer, ByRef PoY As Integer)

        Dim fullGridFormat As New StringFormat()
        fullGridFormat.Alignment = StringAlignment.Near

        ' The dialog is shown only on a job's first page and is given the event's own PageSettings
        ' object.
        If _firstGridPage Then
            _pageSetupDialog = New PageSetupDialog()
            _pageSetupDialog.PageSettings = eValue.PageSettings
            _pageSetupDialog.ShowDialog()
            _pageSetupDialog.Dispose()
        End If

        Try
            Dim currentCell As PrintCell

            If _firstGridPage Then
                _currentDataGridViewCellIndex = 0
                _firstGridPage = False

                _convertDataGridViewElementsToPrintableElements(dataGridView, includeColumnText)

                ' With no visible cells, the flag is reset so the next call starts a fresh job.
                ' Nothing is drawn and HasMorePages is left as it was.
                If _dataGridViewElementCollection.Count = 0 Then
                    _firstGridPage = True
                    Exit Sub
                End If
                ' With a left margin of 100, a PoX of 150 picks the margin for later pages. A PoX
                ' of 100 makes later pages reuse the first page's start point.
                If PoX > eValue.MarginBounds.Left Then
                    _continueAtMargin = True
                Else
                    _continueAtMargin = False
                End If
                _startX = PoX
                _startY = PoY
                ' With lastRowIndex and cellWidth at 0, the first cell (row 0) takes the same-row
                ' branch and is drawn exactly at PoX, PoY.
                _lastRowIndex = 0
                _cellWidth = 0
                _cellHeight = 0
            End If

            ' Later pages reset the position. cellHeight was zeroed before the page break, so the
            ' first row here is not pushed down.
            If _currentDataGridViewCellIndex <> 0 Then
                If _continueAtMargin Then
                    _startX = eValue.MarginBounds.Left
                    _startY = eValue.MarginBounds.Top
                    PoX = _startX
                    PoY = _startY
                Else
                    PoX = _startX
                    PoY = _startY
                End If
            End If

            While _currentDataGridViewCellIndex < _dataGridViewElementCollection.Count
                currentCell = _dataGridViewElementCollection(_currentDataGridViewCellIndex)

                ' Cells of one row share a RowIndex. With widths 80 and 120, the second cell goes
                ' at PoX+80. The next row returns to startX and moves down by the last cell's
                ' height.
                If _lastRowIndex = currentCell.RowIndex Then
                    PoX = PoX + _cellWidth
                Else
                    PoX = _startX
                    PoY = PoY + _cellHeight

                    ' Pages break only between rows. The index is not advanced, so this row is
                    ' drawn first on the next page, where the changed row index sends it to startX
                    ' with a zero height step.
                    If PoY + _cellHeight > eValue.MarginBounds.Bottom Then
                        _cellHeight = 0
                        eValue.HasMorePages = True
                        Return
                    End If
                End If


                ' The brush fills the background, then is recolored to ForeColor and reused for
                ' the text.
                Using fillBackBrush As New SolidBrush(currentCell.BackColor)
                    Dim rect As RectangleF = New RectangleF(PoX, PoY, currentCell.Width, currentCell.Height)
                    eValue.Graphics.FillRectangle(fillBackBrush, rect)
                    Using borderPen As New Pen(Color.Black, 1)
                        eValue.Graphics.DrawRectangle(borderPen, System.Drawing.Rectangle.Round(rect))
                    End Using
                    fillBackBrush.Color = currentCell.ForeColor

                    ' Text starts at the cell's top-left with near alignment. It is given a point
                    ' rather than a rectangle, so it is not wrapped to the cell width.
                    eValue.Graphics.DrawString(currentCell.Text, currentCell.Font, fillBackBrush, New System.Drawing.Point(PoX, PoY), fullGridFormat)
                End Using

                _cellWidth = currentCell.Width
                _cellHeight = currentCell.Height
                _lastRowIndex = currentCell.RowIndex
                _currentDataGridViewCellIndex += 1
            End While

            ' Steps past the final row so the caller's PoY ends below the table.
            PoY = PoY + _cellHeight
            eValue.HasMorePages = False
            _firstGridPage = True

        Catch exp As Exception
            ' Clears the job state so the next print starts over before the exception propagates.
            eValue.HasMorePages = False
            _firstGridPage = True

            Throw exp
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the shared list from visible columns only: an optional header row first, then each
    ''' data row. Text, font, colors and sizes are copied as they are at this moment.
    ''' </summary>
    Private Shared Sub _convertDataGridViewElementsToPrintableElements(ByVal dataGridView As DataGridView, ByVal includeColumnText As Boolean)

        _dataGridViewElementCollection.Clear()

        Try
            Dim rowCount As Integer
            Dim columnCount As Integer
            rowCount = dataGridView.Rows.Count
            columnCount = dataGridView.Columns.Count
            ' Drops the trailing new-record row so it is not printed.
            If rowCount > 0 AndAlso dataGridView.Rows(rowCount - 1).IsNewRow Then
                rowCount = rowCount - 1
            End If

            If includeColumnText Then
                For column As Integer = 0 To columnCount - 1 Step 1
                    If dataGridView.Columns(column).Visible Then
                        Dim cell As New PrintCell
                        cell.Text = dataGridView.Columns(column).HeaderText
                        ' The header takes row index 0, so data rows shift by one to keep indices
                        ' distinct; grid row 0 becomes 1.
                        cell.RowIndex = 0
                        cell.ColumnIndex = column
                        ' Header cells keep PrintCell's default black fore color.
                        cell.Font = dataGridView.Columns(column).HeaderCell.Style.Font
                        cell.BackColor = Color.Orange
                        cell.Width = dataGridView.Columns(column).Width
                        cell.Height = dataGridView.ColumnHeadersHeight
                        _dataGridViewElementCollection.Add(cell)
                    End If
                Next
            End If

            For row As Integer = 0 To rowCount - 1 Step 1
                For column As Integer = 0 To columnCount - 1 Step 1
                    If dataGridView.Columns(column).Visible Then
                        Dim cell As New PrintCell
                        cell.Text = dataGridView.Rows(row).Cells(column).FormattedValue.ToString
                        If includeColumnText Then
                            cell.RowIndex = row + 1
                        Else
                            cell.RowIndex = row
                        End If
                        cell.ColumnIndex = column
                        ' A null style font leaves the default font in place, because the Font
                        ' setter ignores Nothing.
                        cell.Font = dataGridView.Rows(row).Cells(column).Style.Font
                        Dim c As Color = Color.Empty
                        ' The back color falls back from the cell style to the row's default style
                        ' to the grid's default style, taking the first one that is not Empty.
                        If Color.Empty <> dataGridView.Rows(row).Cells(column).Style.BackColor Then
                            c = dataGridView.Rows(row).Cells(column).Style.BackColor
                        Else
                            If Color.Empty <> dataGridView.Rows(row).DefaultCellStyle.BackColor Then
                                c = dataGridView.Rows(row).DefaultCellStyle.BackColor
                            Else
                                c = dataGridView.DefaultCellStyle.BackColor
                            End If
                        End If
                        cell.BackColor = c
                        ' The fore color follows the same three-level fallback.
                        c = Color.Empty
                        If Color.Empty <> dataGridView.Rows(row).Cells(column).Style.ForeColor Then
                            c = dataGridView.Rows(row).Cells(column).Style.ForeColor
                        Else
                            If Color.Empty <> dataGridView.Rows(row).DefaultCellStyle.ForeColor Then
                                c = dataGridView.Rows(row).DefaultCellStyle.ForeColor
                            Else
                                c = dataGridView.DefaultCellStyle.ForeColor
                            End If
                        End If
                        cell.ForeColor = c
                        cell.Width = dataGridView.Columns(column).Width
                        cell.Height = dataGridView.Rows(row).Height
                        _dataGridViewElementCollection.Add(cell)
                    End If
                Next
            Next
        Catch exp As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' Snapshot of one grid cell's text, row/column position, font, colors and size. Fields not set
    ''' keep the defaults below.
    ''' </summary>
    Private Class PrintCell
        ''' <summary>
        ''' One shared font instance for every cell given none of its own.
        ''' </summary>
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
                ' Ignoring Nothing keeps Font non-null, so DrawString always receives a font.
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
