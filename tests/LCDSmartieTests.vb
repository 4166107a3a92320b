''' <summary>
''' Calls tinybar.LCDSmartie by member name, as the display host does.
''' </summary>
Public Class LCDSmartieTests

    ''' <summary>
    ''' xUnit creates a new test class instance for each test, so every test starts with its own
    ''' plugin.
    ''' </summary>
    Private ReadOnly plugin As New tinybar.LCDSmartie()
    ''' <summary>
    ''' Indexed by slot minus one, so slot 1 expects code 176 and slot 8 expects 136 after its glyph
    ''' is defined.
    ''' </summary>
    Private Shared ReadOnly chrCodes As Integer() = {176, 158, 131, 132, 133, 134, 135, 136}

    ''' <summary>
    ''' Builds the member name from n, so a single loop can reach function1 through function8 by
    ''' late binding.
    ''' </summary>
    Private Function Bar(n As Integer, param1 As String, param2 As String) As String
        Return CallByName(plugin, "function" & n, CallType.Method, param1, param2)
    End Function

    Private Shared Function Glyph(n As Integer, rows As String) As String
        ' The eight comma-separated row values define custom character n, and the slot's $Chr code
        ' then prints it.
        Return "$CustomChar(" & n & "," & rows & ")$Chr(" & chrCodes(n - 1) & ")"
    End Function

    <Fact>
    Public Sub EachBarFunctionDrawsInItsOwnSlot()
        Assert.Equal(100, CallByName(plugin, "GetMinRefreshInterval", CallType.Method))
        ' A literal check that keeps the Glyph helper's format honest.
        Assert.Equal("$CustomChar(1,0,0,0,0,14,14,14,14)$Chr(176)", Bar(1, "50", "1"))
        For n = 1 To 8
            Assert.Equal(Glyph(n, "0,0,0,0,14,14,14,14"), Bar(n, "50", "1"))
        Next
    End Sub

    <Fact>
    Public Sub EachBarFunctionGivesItsUsageText()
        For n = 1 To 8
            Assert.Equal(" param1=value.  param2=style.", Bar(n, "about", "function"))
        Next
    End Sub

    <Fact>
    Public Sub Function20GivesVersionText()
        Assert.Equal(" tinybar.dll version 0.2 by pluginauthor", plugin.function20("x", "y"))
        Assert.Equal(" www.plugin-author.example", plugin.function20("about", "y"))
        Assert.Equal(" www.plugin-author.example", plugin.function20("x", "function"))
    End Sub

    <Fact>
    Public Sub LevelIsNearestEighthWithHalvesToEven()
        For n = 1 To 8
            ' Levels count in eighths of 100, which is 12.5 each: 6.25 is 0.5 and rounds to 0,
            ' giving a blank, while 18.75 (1.5) and 31.25 (2.5) both round to 2.
            Assert.Equal(" ", Bar(n, "6.25", "1"))
            Assert.Equal(Glyph(n, "0,0,0,0,0,0,14,14"), Bar(n, "18.75", "1"))
            Assert.Equal(Glyph(n, "0,0,0,0,0,0,14,14"), Bar(n, "31.25", "1"))
            Assert.Equal(Glyph(n, "14,14,14,14,14,14,14,14"), Bar(n, "100", "1"))
        Next
    End Sub

    <Fact>
    Public Sub Style2Level3SetsThreeRows()
        For n = 1 To 8
            ' 37.5 is three eighths, so style 2 gives a top row of 31 over two rows of 17.
            Assert.Equal(Glyph(n, "0,0,0,0,0,31,17,17"), Bar(n, "37.5", "2"))
            Assert.Equal(Glyph(n, "0,0,0,0,31,17,17,17"), Bar(n, "50", "2"))
        Next
    End Sub

    <Fact>
    Public Sub LevelOrStyleOutOfRangeFlashes()
        For n = 1 To 8
            Assert.Equal("$Flash(X$)$", Bar(n, "107", "1"))
            Assert.Equal("$Flash(X$)$", Bar(n, "-7", "1"))
            Assert.Equal("$Flash(X$)$", Bar(n, "50", "0"))
            Assert.Equal("$Flash(X$)$", Bar(n, "50", "8"))
            Assert.Equal("$Flash(X$)$", Bar(n, "50", "1.5"))
            ' A leading zero still parses as style 1.
            Assert.Equal(Glyph(n, "0,0,0,0,14,14,14,14"), Bar(n, "50", "01"))
        Next
    End Sub

    <Fact>
    Public Sub NonNumericTextThrows()
        For slot = 1 To 8
            Dim n = slot
            Assert.Throws(Of InvalidCastException)(Function() Bar(n, "half", "1"))
            Assert.Throws(Of InvalidCastException)(Function() Bar(n, "50", "bold"))
            ' "about" gives usage text only when param2 is "function"; otherwise it is converted
            ' as a number and fails.
            Assert.Throws(Of InvalidCastException)(Function() Bar(n, "about", "1"))
        Next
    End Sub

End Class
