Module Module1
    ' Where the 助さん dialog was left, so it opens there again.
    Public DB2Left As Integer
    Public DB2Top As Integer
    ' One more than the highest equation number the dialog offers.
    Public MaxShikiNo As Integer = 4
    ' The instruction the dialog hands back: the built text on OK, or "隠さん" when closed.
    Public WindowCommand As String

    Sub Main()
        Do
            Using Dialog As New Dialog2
                Dialog.ShowDialog()
            End Using
            Console.WriteLine(WindowCommand)
        Loop Until WindowCommand = "exit" OrElse WindowCommand = "隠さん"
    End Sub
End Module
