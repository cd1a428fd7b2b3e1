' Converts a grade workbook into comma-separated upload text through Excel interop. Opening a
' file, dropping one, or changing either combo box runs ConvertFile. ConvertFile reads header
' cells from the initial input sheet and student rows from the grading sheet, applies pass or fail
' rules chosen by grading period and course type, and fills the shared Grades table.
' UpdateGradeRemarks then reworks non-numeric grades, the grid is bound to the table, and
' ConvertToCSV fills the text box and clipboard before copyToLogs copies the source file. The path
' in TextFile is also shared state: the combo handlers reconvert from it, and the reset clears it.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Text

Public Class FormMain


    ''' <summary>
    ''' Rebuilt with columns ID, Grade and Remark on every conversion and on reset. The grid, both
    ''' CSV builders and the remark rules all address these columns by index 0, 1 and 2.
    ''' </summary>
    Dim Grades As DataTable
    ''' <summary>
    ''' One dialog kept for the form's life, so each Open reuses it and it keeps the last chosen
    ''' file name.
    ''' </summary>
    Dim dOpen As New OpenFileDialog


    ''' <summary>
    ''' Stores the chosen path in TextFile, which the combo handlers and the log copy read back
    ''' later. Full-row selection lets the upload-selected menu read whole rows from SelectedRows.
    ''' </summary>
    Private Sub ButtonOpen_Click(sender As System.Object, e As System.EventArgs) Handles ButtonOpen.Click

        If dOpen.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextFile.Text = dOpen.FileName
            ConvertFile(dOpen.FileName)
            GridMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

    End Sub

    Private Sub TextFile_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TextFile.DragEnter

        ' Accepts any dragged data. A drop that carries no file list gives no array, and the drop
        ' handlers then ignore it.
        e.Effect = DragDropEffects.All

    End Sub

    ''' <summary>
    ''' Takes only the first dropped file. The grid and CSV box have identical drop handlers, so a
    ''' change here belongs in all three.
    ''' </summary>
    Private Sub TextFile_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TextFile.DragDrop

        Dim files() As String
        files = e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop)

        If (files IsNot Nothing AndAlso files.Length <> 0) Then
            TextFile.Text = files(0)
            ConvertFile(files(0))
            GridMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

    End Sub

    ''' <summary>
    ''' Replaces the table rather than clearing it, so the grid keeps showing the previous table
    ''' until ConvertFile binds the new one at its end. Grade and Remark default to empty text; ID
    ''' has no default.
    ''' </summary>
    Private Sub InitializeGrades()
        Grades = New DataTable
        Grades.Columns.Add("ID")
        Grades.Columns.Add("Grade").DefaultValue = ""
        Grades.Columns.Add("Remark").DefaultValue = ""
    End Sub

    Private Sub InitComboBoxesCourseType()
        cmbCourseType.Items.Add("Undergraduate")
        cmbCourseType.Items.Add("Graduate School")
        ' Setting the index raises SelectedIndexChanged during load. The handler does nothing
        ' while TextFile is empty, which matters here because the grading period combo has no
        ' items yet at this point.
        cmbCourseType.SelectedIndex = 0
    End Sub

    Private Sub InitComboBoxesGradingPeriod()
        cmbGradingPeriod.Items.Add("Prelims")
        cmbGradingPeriod.Items.Add("Midterms")
        cmbGradingPeriod.Items.Add("Finals")
        cmbGradingPeriod.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Does the whole conversion for one workbook path. Any exception from opening, reading, the
    ''' CSV step or the log copy is shown in a message box. Excel is told to quit afterwards in
    ''' every case, including the invalid-sheet exit.
    ''' </summary>
    Private Sub ConvertFile(ByVal dFilename As String)

        Dim Excel As New Excel.ApplicationClass
        Dim Book As Excel.Workbook = Nothing
        Dim Sheet As Excel.Worksheet = Nothing
        Dim SheetInput As Excel.Worksheet = Nothing
        Dim Instructor As String = ""
        Dim Schedule As String = ""
        Dim ScheduleLab As String = ""
        Dim Section As String = ""
        Dim MyRange As Excel.Range
        ' First student row of the upper block. IDs come from column 1, and remarks from column
        ' 15, which is column O.
        Dim RowStart As Integer = 15
        Dim ColumnID As Integer = 1
        Dim ColumnGrade As Integer = 0
        Dim Subject As String = ""
        Dim Course As String = ""
        Dim ColumnRemarks As Integer = 15

        ' Picks the grade column by period: Finals reads column 13 (M), Midterms reads 11 (K), and
        ' anything else, meaning Prelims, reads 9 (I).
        If cmbGradingPeriod.SelectedItem.ToString = "Finals" Then
            ColumnGrade = 13
        ElseIf cmbGradingPeriod.SelectedItem.ToString = "Midterms" Then
            ColumnGrade = 11
        Else
            ColumnGrade = 9
        End If

        Try

            Book = Excel.Workbooks.Open(dFilename)
            Sheet = GetGradeSheet(Book)

            ' Exit Try jumps to the Quit call below the Try block, so the grid, labels and CSV
            ' text keep their previous contents.
            If Sheet Is Nothing Then
                Book.Close()
                MessageBox.Show("Invalid grading sheet!", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Try
            End If

            ' Header values come from fixed (row, column) cells. If there is no initial input
            ' sheet, the next line throws and the catch below shows the error and leaves the grid as
            ' it was.
            SheetInput = GetInitialInputSheet(Book)
            ' Cell values are assigned straight to strings; an empty cell gives Nothing, which
            ' shows as an empty label.
            MyRange = SheetInput.Cells.Item(12, 10) 'Subject
            Subject = MyRange.Value()
            lblSubject.Text = Subject
            MyRange = SheetInput.Cells.Item(12, 7) 'Course
            Course = MyRange.Value()
            lblCourse.Text = Course
            MyRange = SheetInput.Cells.Item(16, 10) 'Instructor
            Instructor = MyRange.Value()
            lblInstructor.Text = Instructor
            MyRange = SheetInput.Cells.Item(12, 4) 'Section
            Section = MyRange.Value()
            lblSection.Text = Section
            MyRange = SheetInput.Cells.Item(14, 4) 'Schedule
            Schedule = MyRange.Value()
            lblSched.Text = Schedule
            MyRange = SheetInput.Cells.Item(14, 7) 'Schedule Lab
            ScheduleLab = MyRange.Value()
            lblSchedLab.Text = ScheduleLab

            ' Counts consecutive ID rows from row 15. With a count of 0 the loop runs from 15 to
            ' 14 and adds nothing.
            Dim RowCount As Integer = GetNumberOfRows(Sheet, RowStart, ColumnID)
            InitializeGrades()

            For i As Integer = RowStart To (RowCount + RowStart - 1)

                Dim ID As String
                Dim Grade As String
                Dim Remark As String

                MyRange = Sheet.Cells(i, ColumnID)
                ID = CStr(MyRange.Value())

                MyRange = Sheet.Cells(i, ColumnGrade)
                Grade = CStr(MyRange.Value())

                MyRange = Sheet.Cells(i, ColumnRemarks)
                ' Starts from the sheet's own remark. The rules below overwrite it only for
                ' whole-number grades, so a grade such as 85.5 or INC fails Integer.TryParse and
                ' keeps the sheet remark.
                Remark = MyRange.Value

                ' Graduate grades pass at 85 and up in every period; undergraduate grades pass at
                ' 75 and up outside Finals. For Undergraduate Finals only negative grades are
                ' touched, and the sheet's remark is kept. Example: a Midterms grade of 80 gives
                ' Passed for Undergraduate but Failed for Graduate School.
                If cmbGradingPeriod.SelectedItem.ToString = "Finals" Then

                    If cmbCourseType.SelectedItem.ToString = "Graduate School" Then

                        Dim GradeValue As Integer

                        If Integer.TryParse(Grade, GradeValue) Then
                            ' A negative grade is blanked but its remark is left.
                            ' UpdateGradeRemarks later treats the blank as non-numeric and blanks
                            ' the remark too, so ConvertToCSV drops the row.
                            If GradeValue < 0 Then
                                Grade = ""
                            ElseIf GradeValue < 85 Then
                                Remark = "Failed"
                            Else
                                Remark = "Passed"
                            End If
                        End If

                    Else

                        If Not Grade = "" Then

                            Dim GradeValue As Integer

                            If Integer.TryParse(Grade, GradeValue) Then
                                If GradeValue < 0 Then
                                    Grade = ""
                                End If
                            End If

                        End If


                    End If

                ElseIf cmbCourseType.SelectedItem.ToString = "Undergraduate" Then

                    Dim GradeValue As Integer

                    If Integer.TryParse(Grade, GradeValue) Then
                        If GradeValue < 0 Then
                            Grade = ""
                        ElseIf GradeValue < 75 Then
                            Remark = "Failed"
                        Else
                            Remark = "Passed"
                        End If
                    End If


                Else
                    Dim GradeValue As Integer

                    If Integer.TryParse(Grade, GradeValue) Then
                        If GradeValue < 0 Then
                            Grade = ""
                        ElseIf GradeValue < 85 Then
                            Remark = "Failed"
                        Else
                            Remark = "Passed"
                        End If
                    End If

                End If

                ' Update DataTable
                Dim Values() As String = {ID, Grade, Remark}
                ' Values go in by position, so the array order must match the ID, Grade, Remark
                ' column order.
                Grades.Rows.Add(Values)
                MyRange = Nothing
                ID = ""
                Grade = ""
                Remark = ""
            Next


            ' Second student block on the same sheet, read with the same rules.
            RowStart = 76
            RowCount = GetNumberOfRows(Sheet, RowStart, ColumnID)


            ' This loop repeats the first loop's rules line for line, so a rule change must be
            ' made in both.
            For i As Integer = RowStart To (RowCount + RowStart - 1)

                Dim ID As String
                Dim Grade As String
                Dim Remark As String

                MyRange = Sheet.Cells(i, ColumnID)
                ID = CStr(MyRange.Value())

                MyRange = Sheet.Cells(i, ColumnGrade)
                Grade = CStr(MyRange.Value())

                MyRange = Sheet.Cells(i, ColumnRemarks)
                Remark = MyRange.Value

                If cmbGradingPeriod.SelectedItem.ToString = "Finals" Then

                    If cmbCourseType.SelectedItem.ToString = "Graduate School" Then

                        Dim GradeValue As Integer

                        If Integer.TryParse(Grade, GradeValue) Then
                            If GradeValue < 0 Then
                                Grade = ""
                            ElseIf GradeValue < 85 Then
                                Remark = "Failed"
                            Else
                                Remark = "Passed"
                            End If
                        End If

                    Else

                        If Not Grade = "" Then

                            Dim GradeValue As Integer

                            If Integer.TryParse(Grade, GradeValue) Then
                                If GradeValue < 0 Then
                                    Grade = ""
                                End If
                            End If

                        End If


                    End If

                ElseIf cmbCourseType.SelectedItem.ToString = "Undergraduate" Then

                    Dim GradeValue As Integer

                    If Integer.TryParse(Grade, GradeValue) Then
                        If GradeValue < 0 Then
                            Grade = ""
                        ElseIf GradeValue < 75 Then
                            Remark = "Failed"
                        Else
                            Remark = "Passed"
                        End If
                    End If


                Else
                    Dim GradeValue As Integer

                    If Integer.TryParse(Grade, GradeValue) Then
                        If GradeValue < 0 Then
                            Grade = ""
                        ElseIf GradeValue < 85 Then
                            Remark = "Failed"
                        Else
                            Remark = "Passed"
                        End If
                    End If

                End If

                ' Update DataTable
                Dim Values() As String = {ID, Grade, Remark}
                Grades.Rows.Add(Values)
                MyRange = Nothing
                ID = ""
                Grade = ""
                Remark = ""
            Next

            ' Runs before binding and CSV output so that both see the reworked INC and text
            ' grades.
            UpdateGradeRemarks()
            ' The grid switches to the new table only here, after both blocks were read without
            ' error.
            GridMain.DataSource = Grades
            ConvertToCSV()


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Suppresses prompts so that Quit closes the opened workbook without asking. It runs after
        ' both success and caught errors.
        Excel.DisplayAlerts = False
        Excel.Quit()


    End Sub

    ''' <summary>
    ''' Matches sheet names ignoring case and spaces, so "Grading Sheet" and "GRADINGSHEET" both
    ''' match. The first match wins, and Nothing means none was found.
    ''' </summary>
    Private Function GetGradeSheet(ByVal dBook As Excel.Workbook) As Excel.Worksheet
        Dim SheetName As String

        For Each sheet As Excel.Worksheet In dBook.Sheets
            SheetName = sheet.Name.ToLower
            SheetName = SheetName.Replace(" ", "")

            If SheetName = "gradingsheet" Then
                Return sheet
            End If

        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Same name matching as GetGradeSheet, for the sheet holding the header cells.
    ''' </summary>
    Private Function GetInitialInputSheet(ByVal dBook As Excel.Workbook) As Excel.Worksheet
        Dim SheetName As String

        For Each sheet As Excel.Worksheet In dBook.Sheets
            SheetName = sheet.Name.ToLower
            SheetName = SheetName.Replace(" ", "")

            If SheetName = "initialinput" Then
                Return sheet
            End If

        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Counts rows downward from dStartRow while the cell in dColumn is non-empty and its trimmed
    ''' text starts with a digit. An empty cell reads as Nothing, which VB compares equal to empty
    ''' text, so it ends the count. Example: from row 15, with IDs in rows 15 and 16 and a text
    ''' label in row 17, it returns 2.
    ''' </summary>
    Private Function GetNumberOfRows(ByVal dSheet As Excel.Worksheet, ByVal dStartRow As Integer, ByVal dColumn As Integer) As Integer
        Dim Value As String
        Dim Row As Integer = dStartRow
        Dim NumRows As Integer
        Dim Range As Excel.Range

        Do
            Range = dSheet.Cells(Row, dColumn)
            Value = Range.Value

            If Value = "" Then
                Return NumRows
            Else
                Value = Value.Trim
            End If

            ' Only the first character is tested, so an ID such as 12-345 still counts.
            If IsNumeric(Value.Substring(0, 1)) Then
                Row = Row + 1
                NumRows = NumRows + 1
            Else
                Return NumRows
            End If

        Loop

        Return NumRows

    End Function

    ''' <summary>
    ''' Handles grades that are still not numbers after the rules ran. INC in any letter case
    ''' becomes a blank grade with remark NFE, and any other text moves into Remark with the grade
    ''' blanked. Example: Dropped gives a blank grade and the remark Dropped. A blank grade is also
    ''' non-numeric, so its remark is replaced by the blank.
    ''' </summary>
    Private Sub UpdateGradeRemarks()

        For Each row As DataRow In Grades.Rows

            If Not IsNumeric(row(1)) Then

                If row(1).ToString.ToUpper = "INC" Then
                    row(1) = ""
                    row(2) = "NFE"
                Else
                    row(2) = row(1)
                    row(1) = ""
                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Writes one ID,Grade,Remark line for each row that has a grade or a remark. Rows with neither
    ''' are skipped and lower TotalRowCnt, so it ends as the number of lines written.
    ''' </summary>
    Private Sub ConvertToCSV()

        Dim TotalRowCnt As Integer
        Dim RowNum As Integer
        Dim strBuilder As StringBuilder = New StringBuilder()
        Dim Value As Char

        TotalRowCnt = Grades.Rows.Count

        For Each row As DataRow In Grades.Rows


            If row(1) <> "" Then
                RowNum = RowNum + 1

                ' Every line except the one numbered TotalRowCnt ends with a comma and a newline.
                ' If skipped rows follow the last written row, the count drops only after that row
                ' was already written with its comma and newline.
                If RowNum <> TotalRowCnt Then
                    strBuilder.AppendFormat("{0},{1},{2},{3}", row(0), row(1), row(2), vbNewLine)
                Else
                    strBuilder.AppendFormat("{0},{1},{2}", row(0), row(1), row(2))
                End If


            ElseIf row(2) <> "" Then

                ' Include PASSED / FAILED / NFE

                RowNum = RowNum + 1

                If RowNum <> TotalRowCnt Then
                    strBuilder.AppendFormat("{0},{1},{2},{3}", row(0), row(1), row(2), vbNewLine)
                Else
                    strBuilder.AppendFormat("{0},{1},{2}", row(0), row(1), row(2))
                End If

            Else
                TotalRowCnt = TotalRowCnt - 1
            End If

        Next

        ' Reads the character just before the two-character newline. Example: rows A and B are
        ' written and row C is blank. TotalRowCnt falls to 2 only after B was written with a
        ' trailing comma and newline, so this finds that comma and removes it, leaving the text
        ' ending in a newline.
        Value = strBuilder.Chars(strBuilder.Length - 3)

        If Value.ToString = "," Then
            strBuilder.Remove(strBuilder.Length - 3, 1) ' Remove extra comma
        End If

        TextCSV.Text = strBuilder.ToString
        ' The same text goes to the clipboard, then the source workbook is copied to the log
        ' folder. Every conversion, including combo-driven reruns, adds another log copy.
        My.Computer.Clipboard.SetText(strBuilder.ToString)
        copyToLogs()

    End Sub
    Private Sub copyToLogs()

        Dim filename As String = TextFile.Text
        ' The target name flattens the source path by turning backslashes, colons and dots into
        ' dashes. It then appends the current time with slashes and colons turned into dashes, and
        ' keeps the original extension. For C:\a\b.xlsx the name starts with C--a-b-xlsx and ends
        ' with .xlsx.
        Dim toFile As String = "C:\ExcelLogs\" & TextFile.Text.Replace("\", "-").Replace(":", "-").Replace(".", "-") & DateTime.Now.ToString.Replace("/", "-").Replace(":", "-") & Path.GetExtension(filename)

        If File.Exists(filename) Then
            File.Copy(filename, toFile)
        End If

    End Sub
    Private Sub GridMain_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridMain.CellContentClick

    End Sub

    Private Sub GridMain_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles GridMain.DragDrop

        Dim files() As String
        files = e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop)

        If (files IsNot Nothing AndAlso files.Length <> 0) Then
            TextFile.Text = files(0)
            ConvertFile(files(0))
            GridMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
    End Sub

    Private Sub GridMain_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles GridMain.DragEnter
        ' Accepts any drag, like the path box; the drop handler ignores drops that carry no file
        ' list.
        e.Effect = DragDropEffects.All
    End Sub

    Private Sub TextCSV_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TextCSV.DragDrop

        Dim files() As String
        files = e.Data.GetData(System.Windows.Forms.DataFormats.FileDrop)

        If (files IsNot Nothing AndAlso files.Length <> 0) Then
            TextFile.Text = files(0)
            ConvertFile(files(0))
            GridMain.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

    End Sub

    Private Sub TextCSV_DragEnter(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles TextCSV.DragEnter
        e.Effect = DragDropEffects.All
    End Sub

    ''' <summary>
    ''' Course type is filled before grading period. The empty-path guard in the combo handlers
    ''' keeps a conversion from running between the two.
    ''' </summary>
    Private Sub FormMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitComboBoxesCourseType()
        InitComboBoxesGradingPeriod()
    End Sub

    ''' <summary>
    ''' Reconverts the current file so the grid reflects the newly chosen grade column and pass
    ''' marks.
    ''' </summary>
    Private Sub cmbGradingPeriod_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbGradingPeriod.SelectedIndexChanged

        If TextFile.Text <> "" Then
            ConvertFile(TextFile.Text)
        End If

    End Sub

    Private Sub cmbCourseType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbCourseType.SelectedIndexChanged

        If TextFile.Text <> "" Then
            ConvertFile(TextFile.Text)
        End If

    End Sub

    ''' <summary>
    ''' This hover handler and those below show a hand cursor and a tooltip on enter, then restore
    ''' the default cursor and hide the tip on leave.
    ''' </summary>
    Private Sub ButtonOpen_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonOpen.MouseEnter

        Me.Cursor = Cursors.Hand
        ToolTip1.SetToolTip(ButtonOpen, "Click this button to select the CRS file where grades will be extracted.")

    End Sub

    Private Sub ButtonOpen_MouseLeave(sender As Object, e As System.EventArgs) Handles ButtonOpen.MouseLeave

        Me.Cursor = Cursors.Default
        ToolTip1.Hide(ButtonOpen)

    End Sub

    Private Sub btnResetValues_MouseEnter(sender As Object, e As System.EventArgs) Handles btnResetValues.MouseEnter

        Me.Cursor = Cursors.Hand
        ToolTip1.SetToolTip(btnResetValues, "Click this button to clear entries.")

    End Sub


    Private Sub btnResetValues_MouseLeave(sender As Object, e As System.EventArgs) Handles btnResetValues.MouseLeave

        Me.Cursor = Cursors.Default
        ToolTip1.Hide(btnResetValues)

    End Sub

    ''' <summary>
    ''' Binds a fresh empty table so the grid empties. Clearing TextFile stops later combo changes
    ''' from reconverting.
    ''' </summary>
    Private Sub btnResetValues_Click(sender As System.Object, e As System.EventArgs) Handles btnResetValues.Click
        InitializeGrades()
        Grades.Clear()
        GridMain.DataSource = Grades
        TextCSV.Clear()
        TextFile.Text = ""

        lblInstructor.Text = "- - - - -"
        lblSched.Text = "- - - - -"
        lblSection.Text = "- - - - -"
        lblSubject.Text = "- - - - -"
        lblCourse.Text = "- - - - -"
        lblSchedLab.Text = "- - - - -"

    End Sub

    ''' <summary>
    ''' Builds the same ID,Grade,Remark text as ConvertToCSV, but only from the rows selected in the
    ''' grid. TotalRowCnt starts at the selection count and drops for rows with neither grade nor
    ''' remark, so the row whose running number reaches it is written without the trailing comma and
    ''' newline. Rows with an empty ID still advance the count but write nothing.
    ''' </summary>
    Private Sub UploadSelectedOnlyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UploadSelectedOnlyToolStripMenuItem.Click

        Dim TotalRowCnt As Integer
        Dim RowNum As Integer
        Dim strBuilder As StringBuilder = New StringBuilder()

        TotalRowCnt = GridMain.SelectedRows.Count

        For Each row As DataGridViewRow In GridMain.SelectedRows
            ' The warning appears only when exactly one row is selected; in a larger selection,
            ' empty rows are skipped without a message.
            If TotalRowCnt = 1 And row.Cells(1).Value = "" And row.Cells(2).Value = "" Then
                MessageBox.Show("The selected record contains no Grade and no Remark and will not be uploaded")
            Else
                If row.Cells(2).Value <> "" Then
                    RowNum = RowNum + 1

                    If row.Cells(0).Value <> "" Then
                        If RowNum <> TotalRowCnt Then
                            strBuilder.AppendFormat("{0},{1},{2},{3}", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value, vbNewLine)
                        Else
                            strBuilder.AppendFormat("{0},{1},{2}", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value)
                        End If
                    End If

                ElseIf row.Cells(1).Value <> "" Then 'grade only
                    RowNum = RowNum + 1

                    If row.Cells(0).Value <> "" Then
                        If RowNum <> TotalRowCnt Then
                            strBuilder.AppendFormat("{0},{1},{2},{3}", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value, vbNewLine)
                        Else
                            strBuilder.AppendFormat("{0},{1},{2}", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value)
                        End If
                    End If
                ElseIf row.Cells(2).Value <> "" Then
                    ' Include PASSED / FAILED / NFE

                    RowNum = RowNum + 1

                    If row.Cells(0).Value <> "" Then
                        If RowNum <> TotalRowCnt Then
                            strBuilder.AppendFormat("{0},{1},{2},{3}", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value, vbNewLine)
                        Else
                            strBuilder.AppendFormat("{0},{1},{2}", row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value)
                        End If
                    End If
                Else
                    TotalRowCnt = TotalRowCnt - 1
                End If
            End If
        Next


        If strBuilder.Length <> 0 Then
            Dim strVal As String = ""
            Dim csvText As String = strBuilder.ToString
            ' Text shorter than 13 characters is used as is. For longer text the loop acts only at
            ' index Length - 3, the character before a closing newline, and drops it if it is a
            ' comma, like the trim in ConvertToCSV.
            If csvText.Length - 3 < 10 Then
                TextCSV.Text = csvText
                My.Computer.Clipboard.SetText(csvText)
            Else
                For i As Integer = 0 To csvText.Length - 3
                    If i = csvText.Length - 3 Then
                        If csvText.Chars(i).ToString = "," Then
                            strVal = csvText.Remove(i, 1)
                            TextCSV.Text = strVal
                            My.Computer.Clipboard.SetText(strVal)
                        Else
                            TextCSV.Text = csvText
                            My.Computer.Clipboard.SetText(csvText)
                        End If
                    End If
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' On each formatting event every row's remark cell is recoloured. Passed in any letter case
    ''' shows dark green; anything else, including a blank remark, shows maroon.
    ''' </summary>
    Private Sub GridMain_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles GridMain.CellFormatting

        For i As Integer = 0 To GridMain.Rows.Count - 1
            If GridMain.Rows(i).Cells(2).Value.ToString.ToUpper <> "PASSED" Then
                GridMain.Rows(i).Cells(2).Style.ForeColor = Color.Maroon
            Else
                GridMain.Rows(i).Cells(2).Style.ForeColor = Color.DarkGreen
            End If

        Next

    End Sub

    Private Sub cmbCourseType_MouseEnter(sender As Object, e As System.EventArgs) Handles cmbCourseType.MouseEnter
        Me.Cursor = Cursors.Hand
        ToolTip1.SetToolTip(cmbCourseType, "Select the Course Type if course is for Graduate School or Undergraduate program.")
    End Sub

    Private Sub cmbCourseType_MouseLeave(sender As Object, e As System.EventArgs) Handles cmbCourseType.MouseLeave
        ToolTip1.Hide(cmbCourseType)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmbGradingPeriod_MouseEnter(sender As Object, e As System.EventArgs) Handles cmbGradingPeriod.MouseEnter
        ToolTip1.SetToolTip(cmbGradingPeriod, "Select the Grading Period if grades to be extracted is for Prelim, Midterm or Finals.")
        Me.Cursor = Cursors.Hand
    End Sub

    Private Sub cmbGradingPeriod_MouseLeave(sender As Object, e As System.EventArgs) Handles cmbGradingPeriod.MouseLeave
        ToolTip1.Hide(cmbGradingPeriod)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub TextFile_MouseEnter(sender As Object, e As System.EventArgs) Handles TextFile.MouseEnter
        Me.Cursor = Cursors.Hand
        ToolTip1.SetToolTip(TextFile, "The Selected Path of CRS file.")
    End Sub

    Private Sub TextFile_MouseLeave(sender As Object, e As System.EventArgs) Handles TextFile.MouseLeave
        ToolTip1.Hide(TextFile)
        Me.Cursor = Cursors.Default
    End Sub
End Class
