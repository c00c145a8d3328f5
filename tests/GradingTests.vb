' Each job is run as a teacher runs it: Form1 shown in a fresh copy of sample/, with Form2 as Form1 opens it.
' The program's default forms belong to the thread that uses them, so each test starts and closes them itself.
Public Class GradingTests

    Private Function Form1() As ToraSaiten.Form1
        Return ToraSaiten.My.MyProject.Forms.Form1
    End Function

    Private Function Form2() As ToraSaiten.Form2
        Return ToraSaiten.My.MyProject.Forms.Form2
    End Function

    Private Function Grid(ByVal column As Integer, ByVal row As Integer) As Object
        Return Form1.DataGridView1.Item(column, row).Value
    End Function

    Private Function GridColumn(ByVal column As Integer) As IEnumerable(Of Object)
        Return Enumerable.Range(0, 4).Select(Function(row) Grid(column, row))
    End Function

    ' Presses the button; a message box that it opens is closed. Tells whether one opened.
    Private Function OpensMessage(ByVal button As Windows.Forms.Button) As Boolean
        Dim shown = False
        Using timer As New Windows.Forms.Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box In Windows.Forms.Application.OpenForms.OfType(Of Windows.Forms.Form).Where(Function(f) f.Modal).ToList()
                                           shown = True
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        Return shown
    End Function

    ' Copies sample/ to a new folder, starts Form1 there, runs the job, then closes both forms.
    Private Sub InSample(ByVal job As Action(Of String))
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        FileIO.FileSystem.CopyDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sample"), folder)
        IO.Directory.SetCurrentDirectory(folder)
        Form1.Show()
        Try
            job(folder)
        Finally
            ' Setting a default form to Nothing disposes it, without making a new one where the job closed it already.
            ToraSaiten.My.MyProject.Forms.Form2 = Nothing
            Form1.Close()
        End Try
    End Sub

    <Fact>
    Public Sub StartShowsSplashThenEveryAnswerOfQuestion1()
        Using splash As New ToraSaiten.SplashScreen1
            splash.Show()
            Assert.NotNull(splash.MainLayoutPanel.BackgroundImage)
        End Using
        InSample(Sub(folder)
                     Assert.Equal(4, Form1.DataGridView1.Rows.Count)
                     Assert.Equal({"正答", "1 青木", "2 佐藤", "3 鈴木"}, GridColumn(1))
                     For i = 0 To 3
                         Assert.Equal(2.0, Grid(0, i))
                         Assert.IsType(Of Drawing.Bitmap)(Grid(2, i))
                     Next
                     Assert.Equal(1.0, Grid(3, 1))
                     Assert.True(Form2.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub TypingAQuestionNumberLoadsItsPointsImagesAndMarks()
        InSample(Sub(folder)
                     Form2.txtQnum.Text = "2"
                     Assert.Equal(3.0, Grid(0, 2))
                     Assert.Equal(New Object() {0.0, 2.0, 2.0}, {Grid(3, 2), Grid(4, 2), Grid(5, 2)})
                     Assert.Equal(New Object() {Nothing, Nothing, Nothing}, {Grid(3, 1), Grid(4, 1), Grid(5, 1)})
                     Assert.Null(Grid(3, 0))
                     ' A cleared box or a number with no question leaves question 2 in the grid.
                     For Each typed In {"", "4"}
                         Form2.txtQnum.Text = typed
                         Assert.Equal(3.0, Grid(0, 2))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub ArrowsStopAtTheFirstAndLastQuestionAndStepBackFromMissingImages()
        InSample(Sub(folder)
                     Form2.btnBefore.PerformClick()
                     Assert.Equal("1", Form2.txtQnum.Text)
                     For Each expected In {"2", "3", "3"}
                         Form2.btnNext.PerformClick()
                         Assert.Equal(expected, Form2.txtQnum.Text)
                     Next
                     Form2.txtQnum.Text = "2"
                     IO.File.Delete(IO.Path.Combine(folder, "Q003", "Seito002.jpg"))
                     Form2.btnNext.PerformClick()
                     Assert.Equal("2", Form2.txtQnum.Text)
                     Assert.Equal(3.0, Grid(0, 3))
                     ' From a cleared box >> goes to question 1; from a number typed with a slip << goes one back.
                     Form2.txtQnum.Text = ""
                     Form2.btnNext.PerformClick()
                     Assert.Equal("1", Form2.txtQnum.Text)
                     Form2.txtQnum.Text = "2a"
                     Form2.btnBefore.PerformClick()
                     Assert.Equal("1", Form2.txtQnum.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AllRightAndAllWrongMarkEveryStudentButTheKey()
        InSample(Sub(folder)
                     Form2.btnAllOk.PerformClick()
                     Assert.Equal(New Object() {Nothing, 1, 1, 1}, GridColumn(3))
                     Form2.AllBad.PerformClick()
                     Assert.Equal(New Object() {Nothing, 0, 0, 0}, GridColumn(3))
                 End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesMarksAndScoresThatANewStartShows()
        InSample(Sub(folder)
                     ' Typed into the grid, as a teacher does: row 1 right, rows 2 and 3 wrong with partial points.
                     Form1.DataGridView1.Item(3, 1).Value = "1"
                     Form1.DataGridView1.Item(3, 2).Value = "0"
                     Form1.DataGridView1.Item(4, 2).Value = "1"
                     Form1.DataGridView1.Item(3, 3).Value = "0"
                     Form1.DataGridView1.Item(4, 3).Value = "0"
                     Form2.btnSaveToExcel.PerformClick()
                     Form2.Close()
                     Form1.Close()
                     Using book As New OfficeOpenXml.ExcelPackage(New IO.FileInfo(IO.Path.Combine(folder, "ToraSaiten.xlsx")))
                         Dim column = Function(sheet As String) Enumerable.Range(2, 3).Select(Function(row) book.Workbook.Worksheets(sheet).Cells(row, 2).Value)
                         Assert.Equal(New Object() {1.0, 0.0, 0.0}, column("採点データ1"))
                         Assert.Equal(New Object() {0.0, 1.0, 0.0}, column("採点データ2"))
                         Assert.Equal(New Object() {2.0, 1.0, 0.0}, column("採点データ3"))
                     End Using
                     Form1.Show()
                     Assert.Equal(New Object() {1.0, 0.0, 2.0}, {Grid(3, 1), Grid(4, 1), Grid(5, 1)})
                 End Sub)
    End Sub

    <Fact>
    Public Sub SaveReportsAMarkItCannotScoreAndAClearedQuestionNumber()
        InSample(Sub(folder)
                     Form1.DataGridView1.Item(3, 1).Value = "○"
                     Assert.True(OpensMessage(Form2.btnSaveToExcel))
                     Form1.DataGridView1.Item(3, 1).Value = "1"
                     Form2.txtQnum.Text = ""
                     Assert.True(OpensMessage(Form2.btnSaveToExcel))
                     Assert.Equal("1 青木", ToraSaiten.Exobj.WorkSheets("採点データ1").Cells(2, 1).Value)
                 End Sub)
    End Sub

    <Fact>
    Public Sub EndOfGradingClosesForm2()
        InSample(Sub(folder)
                     Form2.btnSaitenEnd.PerformClick()
                     Assert.False(Form2.Visible)
                 End Sub)
    End Sub
End Class
