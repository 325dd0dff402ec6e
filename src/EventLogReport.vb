' Builds a fixed-width text report from a comma-separated event or diagnostic log and shows it in
' RTB1, where it can be saved, reopened, printed or closed. On load, the file named by the shared
' selectedEventLogFile is read from sSelectedPath and written to a temporary file with a header
' and footer. That file is then copied into RTB1 and deleted. Printing walks RTB1's text page by
' page, using printIndex as a character cursor kept between PrintPage calls.
Option Strict Off
Option Explicit On
Friend Class EventLogReport

    Private Sub EventLogReport_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The shared selection is cleared on close, so a later load of this form has no file name
        ' unless the caller sets it again.
        selectedEventLogFile = ""

        Dispose()

    End Sub

    Private Sub EventLogReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Load reads selectedEventLogFile, so the caller must set it before showing the form.
        loadReport(selectedEventLogFile)

    End Sub


    Friend Sub loadReport(ByVal selectedLogFile As String)

        On Error GoTo ErrorHandler

        Dim LogFile, EventLogFilename As String
        Dim arrFile() As String
        Dim idx As Integer
        Dim EventLogRead As System.IO.StreamReader

        EventLogFilename = ""

        RTB1.Text = ""
        ' File.Delete does not throw when the file is missing, so a temporary file left by an
        ' earlier failed load is removed here before WriteAllText recreates it.
        System.IO.File.Delete(sSelectedPath & "LFTemp.txt")
        LogFile = sSelectedPath & "LFTemp.txt"

        If System.IO.File.Exists(sSelectedPath & selectedLogFile) = True Then

            ' The diagnostic name is tested first, so a name containing both wins as diagnostic.
            ' If neither matches, EventLogFilename stays "" and only the first eight columns are
            ' printed.
            If selectedLogFile.Contains(DiagnosticFileName) = True Then
                EventLogFilename = DiagnosticFileName
            ElseIf selectedLogFile.Contains(EventFileName) = True Then
                EventLogFilename = EventFileName
            End If

            System.IO.File.WriteAllText(LogFile, logFileTitle & vbNewLine & vbNewLine)
            ' Date and time are cut from fixed positions counted from the end of the name. For a
            ' name of length N, the date is the 11 characters starting at N-24 and the time is the
            ' 8 characters starting at N-12, skipping the last four. A name shorter than 24
            ' characters raises an error that goes to ErrorHandler.
            System.IO.File.AppendAllText(LogFile, "Log Date: " & StrReverse(StrReverse(selectedLogFile).Substring(13, 11)) & vbNewLine)
            System.IO.File.AppendAllText(LogFile, "Log Time: " & StrReverse(StrReverse(selectedLogFile).Substring(4, 8)) & vbNewLine & vbNewLine)

            EventLogRead = New System.IO.StreamReader(sSelectedPath & selectedLogFile)
            Dim strRecord As String = ""
            Dim strCSV() As String
            Dim Data As String = ""

            ' Fields are trimmed and padded to 12, 15, 15, 18, 18 and 18 characters, then two
            ' spaces, then 15 and 25, giving 138 characters. Diagnostic rows add five 30-character
            ' columns, giving 288. PadRight never truncates, so a longer value shifts every later
            ' column. A record with too few fields raises an index error that jumps to
            ' ErrorHandler, and fields beyond the last used one are ignored.
            Do While EventLogRead.Peek <> -1
                strRecord = EventLogRead.ReadLine
                strCSV = Split(strRecord, ",")
                Data = Data + strCSV(0).Trim.PadRight(12, " ")
                Data = Data + strCSV(1).Trim.PadRight(15, " ")
                Data = Data + strCSV(2).Trim.PadRight(15, " ")
                Data = Data + strCSV(3).Trim.PadRight(18, " ")
                Data = Data + strCSV(4).Trim.PadRight(18, " ")
                Data = Data + strCSV(5).Trim.PadRight(18, " ")
                Data = Data + "  "
                Data = Data + strCSV(6).Trim.PadRight(15, " ")
                Data = Data + strCSV(7).Trim.PadRight(25, " ")
                If EventLogFilename = DiagnosticFileName Then
                    Data = Data + strCSV(8).Trim.PadRight(30, " ")
                    Data = Data + strCSV(9).Trim.PadRight(30, " ")
                    Data = Data + strCSV(10).Trim.PadRight(30, " ")
                    Data = Data + strCSV(11).Trim.PadRight(30, " ")
                    Data = Data + strCSV(12).Trim.PadRight(30, " ")
                End If
                ' Each record is appended as one line, and Data is reset so the next record starts
                ' empty.
                System.IO.File.AppendAllText(LogFile, Data & vbNewLine)
                Data = ""
            Loop
            EventLogRead.Close()
            System.IO.File.AppendAllText(LogFile, vbNewLine & vbNewLine)
            System.IO.File.AppendAllText(LogFile, "Printing Date: " & Format(Today, "dd-MMM-yyyy") & vbNewLine)
            System.IO.File.AppendAllText(LogFile, "Printing Time: " & Format(TimeOfDay, "hh:mm:ss tt") & vbNewLine & vbNewLine)
        Else
            MessageBox.Show("Event Log file does not exists!", "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The footer ends with two newlines, so the last element from ReadAllLines is an empty
        ' string. The loop stops before it and puts newlines only between lines, so RTB1 ends on
        ' the printing-time line with no trailing newline.
        arrFile = System.IO.File.ReadAllLines(LogFile)
        For idx = 0 To arrFile.Length - 2
            RTB1.AppendText(arrFile(idx))
            If idx < arrFile.Length - 2 Then
                RTB1.AppendText(vbNewLine)
            End If
        Next
        RTB1.Select(0, 0)

        ' If an error occurs before this point, the temporary file stays until the next load
        ' deletes it.
        If Dir(LogFile, 0) <> "" Then Kill(LogFile)
        RTB1.Visible = True
        btnSave.Visible = True

        Exit Sub

ErrorHandler:
        ErrorProcedure(Err, "LoadEventLog", Erl(), Me.Text)
        ' The reader is closed here only if the error came after it was opened.
        If Not IsNothing(EventLogRead) Then EventLogRead.Close()

    End Sub


    '      Print Report
    Private printIndex As Integer
    ''' <summary>
    ''' printIndex counts the characters already printed. Mid is 1-based, hence the +1.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Pagefont As System.Drawing.Font
        Dim Pagebounds As System.Drawing.RectangleF
        Dim RTBCharsFitted As Integer
        Dim RTBLinesFilled As Integer
        Dim PrintAreaHeight As Integer
        Dim PrintAreaWidth As Integer
        Dim PageLeft As Integer
        Dim PageTop As Integer
        Dim TempPaperHeight As Integer

        ' Only the name and size are copied, so any bold or italic style of RTB1's font is not
        ' carried to the page.
        Pagefont = New System.Drawing.Font(RTB1.Font.Name, RTB1.Font.Size)

        With PrintDocument1.DefaultPageSettings
            PrintAreaHeight = .PaperSize.Height
            PrintAreaWidth = .PaperSize.Width
        End With

        PageLeft = 0
        PageTop = 30

        ' In landscape the paper's width and height are swapped before the print area is sized.
        If PrintDocument1.DefaultPageSettings.Landscape = True Then
            TempPaperHeight = PrintAreaHeight
            PrintAreaHeight = PrintAreaWidth
            PrintAreaWidth = TempPaperHeight
        End If
        ' The text starts PageTop below the top of the paper, so only the rest is filled.
        PrintAreaHeight = PrintAreaHeight - PageTop

        RTBLinesFilled = CInt(PrintAreaHeight / Pagefont.Height)
        Pagebounds = New RectangleF(PageLeft, PageTop, PrintAreaWidth, PrintAreaHeight)

        Dim PrintFormat As New StringFormat(StringFormatFlags.LineLimit)
        ' LineLimit keeps only whole lines inside the area, and RTBCharsFitted returns how many
        ' characters those lines hold. That count advances printIndex for the next page.
        e.Graphics.MeasureString(Mid(RTB1.Text, (printIndex + 1)), Pagefont, New SizeF(PrintAreaWidth, PrintAreaHeight), PrintFormat, RTBCharsFitted, RTBLinesFilled)

        e.Graphics.DrawString(Mid(RTB1.Text, (printIndex + 1)), Pagefont, Brushes.Black, Pagebounds, PrintFormat)
        printIndex += RTBCharsFitted

        If printIndex < RTB1.Text.Length Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' The cursor is reset once the text is finished, so the next print job starts from the
            ' beginning.
            printIndex = 0
        End If
    End Sub

    Private Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click

        Dim openFile As New OpenFileDialog

        With openFile
            .Filter = "Text Format (*.txt)|*.txt"
            .InitialDirectory = PritalioFilesPath
            .RestoreDirectory = True
            ' Because existence is not checked, a missing name reaches LoadFile and is reported by
            ' the ErrorOpen message.
            .CheckFileExists = False
            .Title = "Open event log report file"
            .FileName = ""
        End With

        If openFile.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            If openFile.FileName = "" Then
                Exit Sub
            Else

                On Error GoTo ErrorOpen
                ' The file is loaded as plain text and replaces the whole of RTB1's content.
                RTB1.LoadFile(openFile.FileName, RichTextBoxStreamType.PlainText)

            End If
        End If

        Exit Sub
ErrorOpen:
        MsgBox("Error in opening file.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Me.Text)

    End Sub

    Private Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click

        On Error GoTo ErrorPrint

        With PrintDialog1
            .AllowCurrentPage = True
            .AllowPrintToFile = True
            .AllowSomePages = True
            .AllowSelection = True
            .Document = PrintDocument1
        End With


        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Landscape is set after the dialog and before Print, so PrintPage sees the swapped
            ' dimensions.
            PrintDocument1.DefaultPageSettings.Landscape = True
            PrintDocument1.Print()
        End If

        Exit Sub
ErrorPrint:
        MsgBox("Error in printing file.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Me.Text)

    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()

    End Sub


    Private Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click

        Dim saveFile As New SaveFileDialog

        With saveFile
            .Filter = "Text Format (*.txt)|*.txt"
            .InitialDirectory = PritalioFilesPath
            .RestoreDirectory = True
            .CheckFileExists = False
            .Title = "Save event log report file"
            .FileName = ""
        End With

        If saveFile.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            If saveFile.FileName = "" Then
                Exit Sub
            Else

                On Error GoTo ErrorSave
                ' The report is saved as plain text, so nothing but RTB1's characters is written.
                RTB1.SaveFile(saveFile.FileName, RichTextBoxStreamType.PlainText)

            End If
        End If

        Exit Sub
ErrorSave:
        MsgBox("Error in saving file.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Me.Text)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The menu handlers do not use their arguments, so the buttons call them with Nothing.
        mnuSaveAs_Click(Nothing, Nothing)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        mnuClose_Click(Nothing, Nothing)
    End Sub


End Class
