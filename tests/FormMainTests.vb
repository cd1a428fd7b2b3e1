''' <summary>
''' Drives FormMain through its own controls and handlers on ClassRecord.xlsx: an "Initial Input" sheet and a
''' "Grading Sheet" whose first block (rows 15 to 18) holds a blank Prelims grade and an INC, and whose second
''' block (rows 76 to 78) holds blank remark cells, an INC and a decimal grade.
''' </summary>
Public Class FormMainTests
    Implements IDisposable

    Private ReadOnly Book As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClassRecord.xlsx")

    ' Undergraduate Prelims: 2021-0003 has no Prelims grade and is left out.
    Private Const Prelims As String = "2021-0001,90,Passed," & vbCrLf & "2021-0002,70,Failed," & vbCrLf &
        "2021-0004,,NFE," & vbCrLf & "2021-0101,80,Passed," & vbCrLf & "2021-0102,88,Passed," & vbCrLf & "2021-0103,,NFE"

    Private Shared Function ShowForm() As FormMain
        Dim Form As New FormMain
        Form.Show()
        Return Form
    End Function

    ''' <summary>
    ''' Raises one of the control's events, as the user's mouse does.
    ''' </summary>
    Private Shared Sub Raise(ByVal Target As Control, ByVal OnEvent As String, ByVal Args As EventArgs)
        GetType(Control).GetMethod(OnEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    Private Sub Drop(ByVal Target As Control, Optional ByVal Data As DataObject = Nothing)
        If Data Is Nothing Then Data = New DataObject(DataFormats.FileDrop, New String() {Book})
        Raise(Target, "OnDragDrop", New DragEventArgs(Data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All))
    End Sub

    ''' <summary>
    ''' Captions of the message boxes shown so far. Each box is closed as the user's OK does: a log copy of the
    ''' same workbook within the same second, or with no log folder, shows one.
    ''' </summary>
    Private ReadOnly Captions As New List(Of String)
    Private ReadOnly Closer As New System.Windows.Forms.Timer With {.Interval = 100}

    Public Sub New()
        AddHandler Closer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(Open) Open.Modal).ToList()
                                        Captions.Add(Box.Text)
                                        Box.Close()
                                    Next
                                End Sub
        Closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Closer.Dispose()
    End Sub

    <Fact>
    Public Sub StartFillsCourseTypeAndGradingPeriod()
        Using Form As FormMain = ShowForm()
            Assert.Equal({"Undergraduate", "Graduate School"}, Form.cmbCourseType.Items.Cast(Of String)())
            Assert.Equal({"Prelims", "Midterms", "Finals"}, Form.cmbGradingPeriod.Items.Cast(Of String)())
            Assert.Equal(0, Form.cmbCourseType.SelectedIndex)
            Assert.Equal(0, Form.cmbGradingPeriod.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub DroppedWorkbookFillsLabelsGridCsvClipboardAndLog()
        ' Under Mono the log folder C:\ExcelLogs\ is C:/ExcelLogs/ below the working directory, followed by the
        ' workbook's own folders.
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim LogDir As String = "C:/ExcelLogs" & Path.GetDirectoryName(Book)
        If Directory.Exists(LogDir) Then Directory.Delete(LogDir, True)
        Directory.CreateDirectory(LogDir)

        Using Form As FormMain = ShowForm()
            For Each Target As Control In {Form.GridMain, Form.TextCSV, Form.TextFile}
                Form.btnResetValues.PerformClick()
                Drop(Target)
                Assert.Equal(Prelims, Form.TextCSV.Text)
                ' Dropped text carries no file list and is ignored.
                Drop(Target, New DataObject(DataFormats.Text, "2021-0001,90,Passed"))
                Assert.Equal(Prelims, Form.TextCSV.Text)
            Next

            Assert.Equal(Book, Form.TextFile.Text)
            Assert.Equal(Prelims, Clipboard.GetText())
            Assert.Equal({"CS 201", "Data Structures", "Juan Dela Cruz", "BSCS-2A", "MWF 8:00-9:00", "TTh 1:00-3:00"},
                         {Form.lblCourse.Text, Form.lblSubject.Text, Form.lblInstructor.Text, Form.lblSection.Text, Form.lblSched.Text, Form.lblSchedLab.Text})
            Assert.Equal(7, Form.GridMain.Rows.Count)
            Assert.Equal("2021-0003", CStr(Form.GridMain.Rows(2).Cells(0).Value))
            Assert.Equal(File.ReadAllBytes(Book), File.ReadAllBytes(Directory.GetFiles(LogDir)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub GradingPeriodChangeReadsItsColumn()
        Using Form As FormMain = ShowForm()
            Form.TextFile.Text = Book
            Form.cmbGradingPeriod.SelectedItem = "Midterms"
            Assert.Equal("2021-0001,80,Passed," & vbCrLf & "2021-0002,86,Passed," & vbCrLf & "2021-0003,82,Passed," & vbCrLf &
                         "2021-0004,77,Passed," & vbCrLf & "2021-0101,95,Passed," & vbCrLf & "2021-0102,84,Passed," & vbCrLf &
                         "2021-0103,84.5,", Form.TextCSV.Text)

            ' A path that names no workbook ends in an error message, not in silence.
            Form.TextFile.Text = Path.Combine(Path.GetDirectoryName(Book), "Missing.xlsx")
            Captions.Clear()
            Form.cmbGradingPeriod.SelectedItem = "Finals"
            Assert.Equal({"Error"}, Captions)
        End Using
    End Sub

    <Fact>
    Public Sub CourseTypeChangeAppliesGraduatePassMark()
        Using Form As FormMain = ShowForm()
            Form.TextFile.Text = Book
            Form.cmbCourseType.SelectedItem = "Graduate School"
            Assert.Equal(Prelims.Replace("2021-0101,80,Passed", "2021-0101,80,Failed"), Form.TextCSV.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetEmptiesGridCsvPathAndLabels()
        Using Form As FormMain = ShowForm()
            Drop(Form.TextFile)
            Form.btnResetValues.PerformClick()
            Assert.Equal(0, Form.GridMain.Rows.Count)
            Assert.Equal("", Form.TextCSV.Text)
            Assert.Equal("", Form.TextFile.Text)
            Assert.All({Form.lblCourse, Form.lblSubject, Form.lblInstructor, Form.lblSection, Form.lblSched, Form.lblSchedLab},
                       Sub(Label) Assert.Equal("- - - - -", Label.Text))
        End Using
    End Sub

    <Fact>
    Public Sub UploadSelectedOnlyWritesSelectedRows()
        Using Form As FormMain = ShowForm()
            Drop(Form.TextFile)
            ' Undergraduate Finals keeps the sheet's remarks, and 2021-0101 has none.
            Form.cmbGradingPeriod.SelectedItem = "Finals"
            Form.GridMain.ClearSelection()
            Form.GridMain.Rows(4).Selected = True
            Form.GridMain.Rows(5).Selected = True
            Form.UploadSelectedOnlyToolStripMenuItem.PerformClick()
            Assert.Equal("2021-0102,92,Passed," & vbCrLf & "2021-0101,60,", Form.TextCSV.Text)
            Assert.Equal(Form.TextCSV.Text, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub RemarkColoursAndButtonHints()
        Using Form As FormMain = ShowForm()
            Drop(Form.TextFile)
            Form.GridMain.Refresh()
            Assert.Equal(Color.DarkGreen, Form.GridMain.Rows(0).Cells(2).Style.ForeColor)
            Assert.Equal(Color.Maroon, Form.GridMain.Rows(1).Cells(2).Style.ForeColor)

            Raise(Form.ButtonOpen, "OnMouseEnter", EventArgs.Empty)
            Assert.Equal(Cursors.Hand, Form.Cursor)
            Assert.Equal("Click this button to select the CRS file where grades will be extracted.", Form.ToolTip1.GetToolTip(Form.ButtonOpen))
            Raise(Form.ButtonOpen, "OnMouseLeave", EventArgs.Empty)
            Assert.Equal(Cursors.Default, Form.Cursor)
        End Using
    End Sub

End Class
