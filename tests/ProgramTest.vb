''' <summary>
''' Runs Main with and without the write argument and captures its output, with "|" as the newline
''' so all the lines compare as one string.
''' </summary>
<TestClass>
Public Class ProgramTest

    <TestMethod>
    Public Sub SwitchesReadsAndCloses()
        Dim output As New IO.StringWriter With {.NewLine = "|"}
        Console.SetOut(output)
        Program.Main({"3", "7", "1"})
        Program.Main({"3", "7"})
        Assert.AreEqual("Open 0|Out 0|In 0 1|Open 0|In 0 1|", output.ToString())
        ' Writing 0 here must return a nonzero status, unlike writing 1 above.
        Assert.AreNotEqual(0S, Sacomsw6_Out(3, 7, 0))
    End Sub

End Class
