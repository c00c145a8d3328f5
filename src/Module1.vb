''' <summary>
''' Shared state: image folder, question and student limits, workbook object.
''' </summary>
Module Module1
    Public MePath As String
    Public MaxQNum, MaxSeitoNum
    Public Exobj

End Module
