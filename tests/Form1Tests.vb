' Drives the real Form1 as a user would: controls found by name, buttons pressed, the output box clicked.
' Mono's Windows Forms wants one thread, so nothing here runs in parallel.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Form As New CaesarCipherAttack.Form1()

    ''' <summary>
    ''' Each test gets its own instance and so a fresh form, and showing it matters because
    ''' Button.PerformClick does nothing unless the button is visible and enabled.
    ''' </summary>
    Public Sub New()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers too and takes the first match, so a misspelt name throws on
        ' the index rather than returning Nothing.
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Private Sub Press(name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    Private Sub ClickOutput()
        ' TextBox has no PerformClick, so the protected OnClick is invoked by reflection to raise
        ' Click as a mouse click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(Find(Of TextBox)("TBOutput"), {EventArgs.Empty})
    End Sub

    ' "A=0 B=0 ..." for each row of the grid.
    Private Function Counts() As String
        Dim grid = Find(Of DataGridView)("DGridViewFreq")
        ' Reads the letter from the first cell and its count from the second, giving e.g. "A=1
        ' B=0".
        Return String.Join(" ", grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells(0).Value}={r.Cells(1).Value}"))
    End Function

    Private Shared Function Expected(ParamArray letters As String()) As String
        ' Each argument is a letter followed by its count, so "L3" yields L=3 and every letter not
        ' named yields 0; Expected() is all 26 at zero.
        Return String.Join(" ", Enumerable.Range(0, 26).Select(Function(i) Chr(65 + i)).
            Select(Function(c) $"{c}={letters.Where(Function(l) l.StartsWith(c)).Select(Function(l) l.Substring(1)).DefaultIfEmpty("0").First()}"))
    End Function

    <Fact>
    Public Sub StartSetsKeyToZero()
        Assert.Equal("0", Find(Of ComboBox)("CBKey").Text)
    End Sub

    <Fact>
    Public Sub AnalysisCountsEachLetterAfresh()
        Find(Of TextBox)("TBInput").Text = "Hello, World XYZ Éé Ｚｚ"
        Press("BAnalysisStart")
        ' Pressing twice must still give L3, not L6, so counts are reset on each run; accented,
        ' full-width and punctuation characters are not counted.
        Press("BAnalysisStart")
        Assert.Equal(Expected("D1", "E1", "H1", "L3", "O2", "R1", "W1", "X1", "Y1", "Z1"), Counts())
    End Sub

    <Fact>
    Public Sub TransShiftsLettersByKeyAndDropsTheRest()
        Find(Of TextBox)("TBInput").Text = "Hello, World XYZ Éé Ｚｚ"
        Find(Of ComboBox)("CBKey").SelectedItem = "3"
        Press("BTransStart")
        ' Key 3 turns h into k and wraps x, y, z to a, b, c, in lower case.
        Assert.Equal("khoorzruogabc", Find(Of TextBox)("TBOutput").Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesEverything()
        Find(Of TextBox)("TBInput").Text = "abc"
        Find(Of ComboBox)("CBKey").SelectedItem = "5"
        Press("BAnalysisStart")
        Press("BTransStart")
        Press("BClear")
        Assert.Equal("", Find(Of TextBox)("TBInput").Text)
        Assert.Equal("", Find(Of TextBox)("TBOutput").Text)
        Assert.Equal("0", Find(Of ComboBox)("CBKey").Text)
        Assert.Equal(Expected(), Counts())
    End Sub

    <Fact>
    Public Sub ClickOnOutputCopiesIt()
        Find(Of TextBox)("TBOutput").Text = "khoor"
        ClickOutput()
        Assert.Equal("khoor", Clipboard.GetText())
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(32768)>
    Public Sub EmptyOrTooLongInputChangesNothing(length As Integer)
        Find(Of TextBox)("TBInput").Text = "abc"
        Press("BAnalysisStart")
        Press("BTransStart")
        ' Both lengths must leave the results of the earlier "abc" run in place.
        Find(Of TextBox)("TBInput").Text = New String("a"c, length)
        Press("BAnalysisStart")
        Press("BTransStart")
        Assert.Equal(Expected("A1", "B1", "C1"), Counts())
        Assert.Equal("abc", Find(Of TextBox)("TBOutput").Text)
    End Sub

    <Fact>
    Public Sub ClickOnEmptyOutputCopiesNothing()
        ' Seeding the clipboard shows that clicking the still empty output leaves it untouched.
        Clipboard.SetText("before")
        ClickOutput()
        Assert.Equal("before", Clipboard.GetText())
    End Sub
End Class
