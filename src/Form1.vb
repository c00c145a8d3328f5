Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The teacher starts the program in the folder that holds the workbook and the question folders Q001, Q002, ...
        MePath = IO.Directory.GetCurrentDirectory() & IO.Path.DirectorySeparatorChar
        Exobj = CreateObject("Excel.Application").Workbooks.Open(MePath & "ToraSaiten.xlsx")
        MaxQNum = IO.Directory.GetDirectories(MePath, "Q???").Length + 1
        MaxSeitoNum = IO.Directory.GetFiles(MePath & "Q001", "Seito???.jpg").Length

        DataGridView1.RowCount = MaxSeitoNum
        For i As Integer = 0 To MaxSeitoNum - 1
            DataGridView1.Item(1, i).Value = Exobj.WorkSheets("採点データ1").Cells(i + 1, 1).Value
        Next
        ' Form2 loads question 1 as it is made (its txtQnum starts at "1").
        Form2.Show()
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Exobj.Close(True)
    End Sub
End Class
