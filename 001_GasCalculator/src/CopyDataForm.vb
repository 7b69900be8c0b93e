''' <summary>
''' Copies a results grid to the Windows Clipboard as tab-separated text in one of three layouts, or
''' copies an image of a results chart. Every table handler reads the grid's last row as the column
''' headers and column 0 as the row labels. It walks the other rows from the bottom up, trimming and
''' upper-casing each copied string. Every copy ends with a confirmation box, and Cancel only closes
''' the form.
''' </summary>
Public Class CopyDataForm

    ''' <summary>
    ''' Read by the three table handlers; the caller sets it before any table button is clicked.
    ''' </summary>
    Public _tableGrid As DataGridView       'results table
    ''' <summary>
    ''' Used only by the image handler.
    ''' </summary>
    Public _plotForm As Form               'results chart
    ''' <summary>
    ''' Becomes the third heading of the long-format copy.
    ''' </summary>
    Public _extraHeader As String

    Private Sub cmdTableAsIs_Click(sender As Object, e As EventArgs) Handles pbTableAsIs.Click, cmdTableAsIs.Click
        Dim grid As DataGridView = _tableGrid
        Dim col As Integer
        Dim row As Integer
        Dim result As String = ""
        Dim cellText As String

        ' The header line begins with a tab, leaving the corner above the row-label column empty.
        Dim lastCol = grid.ColumnCount - 1
        For col = 1 To lastCol
            cellText = grid(col, grid.RowCount - 1).Value
            cellText = cellText.Trim
            cellText = cellText.ToUpper
            ' Blank, N/A and UNSAFE entries become -1 so the pasted table stays numeric.
            If cellText = "N/A" Or _
                cellText = "" _
                Or cellText = "UNSAFE" Then
                ' Assigning the integer to a String stores the text "-1".
                cellText = -1
            End If
            result = result & vbTab & cellText
        Next
        result = result & vbCrLf
        ' Rows run from RowCount-2 down to 0, skipping the header row; with RowCount 3 the order
        ' is row 1, then row 0.
        For row = grid.RowCount - 2 To 0 Step -1
            cellText = grid(0, row).Value
            cellText = cellText.Trim
            cellText = cellText.ToUpper
            If cellText = "N/A" Or _
            cellText = "" _
                Or cellText = "UNSAFE" Then
                cellText = -1
            End If
            result = result & cellText
            Dim rowLastCol As Integer = grid.ColumnCount - 1
            For col = 1 To rowLastCol
                cellText = grid(col, row).Value
                cellText = cellText.Trim
                cellText = cellText.ToUpper
                If cellText = "N/A" Or _
                    cellText = "" _
                    Or cellText = "UNSAFE" Then
                    cellText = -1
                End If
                result = result & vbTab & cellText
            Next
            result = result & vbCrLf
        Next
        Clipboard.SetText(result)
        Dim messageBox As New ACI_Message_Box.ACIMsgBox
        messageBox.Display("Table data has been copied to the Windows Clipboard.", MsgBoxStyle.OkOnly, "eRCM Thermo")
        grid = Nothing
    End Sub

    Private Sub cmdTransposed_Click(sender As Object, e As EventArgs) Handles pbTransposed.Click, cmdTransposed.Click
        Dim grid As DataGridView = _tableGrid
        Dim col As Integer
        Dim row As Integer
        Dim result As String = ""
        Dim cellText As String
        ' The first line swaps axes: it lists the row labels, bottom row first, after an empty
        ' corner. Unlike the as-is copy, this layout does no -1 substitution.
        For row = grid.RowCount - 2 To 0 Step -1
            cellText = grid(0, row).Value
            cellText = cellText.Trim
            cellText = cellText.ToUpper
            result = result & vbTab & cellText
        Next
        result = result & vbCrLf
        Dim lastCol = grid.ColumnCount - 1
        ' Each grid column becomes one line: its header, then its cells in the same bottom-up
        ' order.
        For col = 1 To lastCol
            cellText = grid(col, grid.RowCount - 1).Value
            cellText = cellText.Trim
            cellText = cellText.ToUpper
            result = result & cellText
            For row = grid.RowCount - 2 To 0 Step -1
                cellText = grid(col, row).Value
                cellText = cellText.Trim
                cellText = cellText.ToUpper
                result = result & vbTab & cellText
            Next
            result = result & vbCrLf
        Next
        Clipboard.SetText(result)
        Dim messageBox As New ACI_Message_Box.ACIMsgBox
        messageBox.Display("Table data has been copied to the Windows Clipboard.", MsgBoxStyle.OkOnly, "eRCM Thermo")
        grid = Nothing
    End Sub

    Private Sub cmdCols_Click(sender As Object, e As EventArgs) Handles pbCols.Click, cmdCols.Click
        Dim grid As DataGridView = _tableGrid
        Dim col As Integer
        Dim row As Integer
        Dim result As String
        Dim headerText As String = ""
        Dim rowLabel As String = ""
        Dim cellValue As String = ""

        ' Long format gives one line per cell: column header, row label and value. The heading
        ' uses the current display units.
        result = "Temperature-" & AppUtilities.TemperatureDisplayUnit & vbTab & "Pressure-" & AppUtilities.GaugePressureDisplayUnit & vbTab & _extraHeader & vbCrLf
        ' Columns 1 through 21 are taken, whatever ColumnCount is.
        For col = 1 To 21
            headerText = grid(col, grid.RowCount - 1).Value
            headerText = headerText.Trim
            headerText = headerText.ToUpper
            For row = grid.RowCount - 2 To 0 Step -1
                rowLabel = grid(0, row).Value
                rowLabel = rowLabel.Trim
                rowLabel = rowLabel.ToUpper
                cellValue = grid(col, row).Value
                cellValue = cellValue.Trim
                cellValue = cellValue.ToUpper
                ' Example: with headers in row 2 and two data rows, column 1 gives its row 1 line,
                ' then its row 0 line.
                result = result & headerText & vbTab & rowLabel & vbTab & cellValue & vbCrLf
            Next
        Next
        Clipboard.SetText(result)
        Dim messageBox As New ACI_Message_Box.ACIMsgBox
        messageBox.Display("Table data has been copied to the Windows Clipboard.", MsgBoxStyle.OkOnly, "eRCM Thermo")
        grid = Nothing
    End Sub

    Private Sub cmdImg_Click(sender As Object, e As EventArgs) Handles pbImg.Click, cmdImg.Click
        Dim messageBox As New ACI_Message_Box.ACIMsgBox
        ' AppUtilities.CaptureControlImage renders the chart form to an image, and that image
        ' replaces the clipboard contents.
        Clipboard.SetImage(AppUtilities.CaptureControlImage(_plotForm))
        messageBox.Display("An image of the plot placed in Windows Clipboard.", MsgBoxStyle.OkOnly, "eRCM Thermo")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles pbCancel.Click, cmdCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Nothing is set up here, so the caller must fill the public fields first.
    ''' </summary>
    Private Sub CopyDataForm_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
