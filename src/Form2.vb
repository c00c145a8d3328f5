''' <summary>
''' Lets a grader step through questions by number, showing each one in Form1's grid from the
''' workbook in Exobj and from image files under MePath, then writing marks back. The number in
''' txtQnum drives everything: its TextChanged handler loads the question, and the previous and next
''' buttons only change that text. The all-correct and all-wrong buttons edit only the grid. Saving
''' reads the same grid and number.
''' </summary>
Public Class Form2

    Private Sub btnSaitenEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaitenEnd.Click
        Me.Close()
    End Sub

    Private Sub btnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBefore.Click

        ' Val gives 0 for empty or non-numeric text, so nothing happens then, and the number never
        ' drops below 1.
        If Val(txtQnum.Text) > 1 Then txtQnum.Text = Val(txtQnum.Text) - 1

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        On Error GoTo L0
        ' MaxQNum - 1 is the highest number the loader accepts; with MaxQNum 11, Next stops at 10.
        If Val(txtQnum.Text) >= MaxQNum - 1 Then Exit Sub
        txtQnum.Text = Val(txtQnum.Text) + 1
        Exit Sub
' An error raised while the next question loads arrives with the text already advanced, so
' stepping back reloads the previous question.
L0:
        txtQnum.Text = Val(txtQnum.Text) - 1
    End Sub

    Private Sub btnAllOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllOk.Click
        ' Row 0 is skipped, as the loader and the save never put marks in row 0.
        For i = 1 To Form1.DataGridView1.Rows.Count - 1
            Form1.DataGridView1.Item(3, i).Value = 1
        Next
    End Sub

    Private Sub AllBad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllBad.Click
        For i = 1 To Form1.DataGridView1.Rows.Count - 1
            Form1.DataGridView1.Item(3, i).Value = 0
        Next
    End Sub

    Private Sub txtQnum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQnum.TextChanged

        ' Only a question that exists is loaded: while the box is cleared or retyped, the grid keeps the last one.
        If Val(txtQnum.Text) < 1 Or Val(txtQnum.Text) >= MaxQNum Then Exit Sub

        Form1.DataGridView1.Top = 0
        Form1.DataGridView1.Left = 0

        ' Student i maps to sheet row i + 1, and question q to column q + 1.
        For i As Integer = 0 To MaxSeitoNum - 1
            Form1.DataGridView1.Item(0, i).Value = Exobj.WorkSheets("データ入力欄").Cells(Val(txtQnum.Text) + 1, 2).Value
            ' With q = 1 and i = 5 this opens MePath & "Q001\Seito005.jpg" (with the platform's separator).
            Form1.DataGridView1.Item(2, i).Value = Image.FromFile(MePath & "Q" & Val(txtQnum.Text).ToString("000") & IO.Path.DirectorySeparatorChar & "Seito" & i.ToString("000") & ".jpg")

            ' Row 0 gets only the text and image, never marks.
            If i > 0 Then
                Form1.DataGridView1.Item(3, i).Value = Exobj.WorkSheets("採点データ1").cells(i + 1, Val(txtQnum.Text) + 1).Value
            End If

            If i > 0 Then
                Form1.DataGridView1.Item(4, i).Value = Exobj.WorkSheets("採点データ2").cells(i + 1, Val(txtQnum.Text) + 1).Value
            End If

            If i > 0 Then
                Form1.DataGridView1.Item(5, i).Value = Exobj.WorkSheets("採点データ3").cells(i + 1, Val(txtQnum.Text) + 1).Value
            End If


        Next


    End Sub

    Private Sub btnSaveToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveToExcel.Click

        ' A write that fails stops the save and is reported, as is a number with no question behind it.
        On Error GoTo L0
        Dim p As Integer
        ' Error 9 sends an out-of-range number to the message at L0.
        If Val(txtQnum.Text) < 1 Or Val(txtQnum.Text) >= MaxQNum Then Err.Raise(9)

        For i As Integer = 0 To MaxSeitoNum - 1
            ' Every row writes to the same cell, so the last row's column 0 is what remains.
            Exobj.WorkSheets("データ入力欄").Cells(Val(txtQnum.Text) + 1, 2).Value = Form1.DataGridView1.Item(0, i).Value
            If i > 0 Then Exobj.WorkSheets("採点データ1").cells(i + 1, Val(txtQnum.Text) + 1).Value = Form1.DataGridView1.Item(3, i).Value
            If i > 0 Then Exobj.WorkSheets("採点データ2").cells(i + 1, Val(txtQnum.Text) + 1).Value = Form1.DataGridView1.Item(4, i).Value
            If i > 0 Then
                ' With column 0 "5" and column 3 equal to 1, p is 5; otherwise column 4 decides,
                ' so "2" there gives 2.
                If Form1.DataGridView1.Item(3, i).Value = 1 Then
                    p = Val(Form1.DataGridView1.Item(0, i).Value)
                Else
                    p = Val(Form1.DataGridView1.Item(4, i).Value)
                End If
                Exobj.WorkSheets("採点データ3").cells(i + 1, Val(txtQnum.Text) + 1).Value = p
            End If
        Next
        Exit Sub
L0:
        MsgBox("採点を保存できませんでした。" & Err.Description, MsgBoxStyle.Exclamation)

    End Sub
End Class
