' Each test drives a real, shown Form1 as a user would: it types into the number boxes, checks a
' radio button, clicks, and reads the labels and the message boxes that the click opened.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' xUnit builds a new instance of this class for each test, so every test starts with a fresh,
''' shown Form1 and disposes it afterwards; the assembly attribute above runs tests one at a time
''' because they all share Application.OpenForms and the UI thread.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Showing the form creates its window and control handles, so clicks, radio buttons and
        ' number boxes behave as they would on screen.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' Looks only among the form's direct child controls by their Name; an unknown name gives
    ''' Nothing, and a control of another type makes CType throw.
    ''' </summary>
    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls(name), T)
    End Function

    Private ReadOnly Property Answer As String
        Get
            Return Find(Of Label)("AnswerLbl").Text
        End Get
    End Property

    ''' <summary>
    ''' Clicks the button while a timer closes each message box that opens, and returns their texts
    ''' in the order they were shown. Mono's message box keeps its text in the field msgbox_text.
    ''' </summary>
    Private Function ClickAndCloseMessages(buttonName As String) As List(Of String)
        ' Closed boxes are remembered so that a box still listed in OpenForms on the next tick is
        ' neither recorded nor closed twice.
        Dim shown As New List(Of String)
        Dim closed As New HashSet(Of Form)
        ' A message box is modal and runs its own message loop, so this WinForms timer keeps
        ' ticking while PerformClick is blocked; disposing the timer when the click returns stops
        ' any later ticks.
        Using closer As New Timer With {.Interval = 20}
            AddHandler closer.Tick,
                Sub()
                    ' The open forms are copied first, because closing a box changes
                    ' Application.OpenForms while it is being walked.
                    For Each box As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                        If box IsNot form AndAlso closed.Add(box) Then
                            shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                            box.Close()
                        End If
                    Next
                End Sub
            closer.Start()
            ' PerformClick returns only after the handler ends, so every box the click opened has
            ' been closed and recorded by then.
            Find(Of Button)(buttonName).PerformClick()
        End Using
        Return shown
    End Function

    ''' <summary>
    ''' Under Mono, setting a number box's Text can put back the box's last value in place of an empty
    ''' text, depending on the box's earlier edits, so the tests empty a box only after a number was set.
    ''' </summary>
    Private Function Calculate(first As String, second As String, operation As String) As List(Of String)
        ' Setting Text rather than Value lets each box parse the string itself, which is how
        ' "1,234.5" and "" reach the form.
        Find(Of NumericUpDown)("userInput1textbox").Text = first
        Find(Of NumericUpDown)("userInput2textbox").Text = second
        ' Passing Nothing leaves the radio buttons as they are; on a fresh form none is checked.
        If operation IsNot Nothing Then Find(Of RadioButton)(operation).Checked = True
        Return ClickAndCloseMessages("CalculateBtn")
    End Function

    <Fact>
    Public Sub Start_MakesForm1TheMainFormAndShowsIt()
        Dim appType As Type = GetType(Form1).Assembly.GetType("Simple_Calculator__Windows_.My.MyApplication")
        ' The True argument lets Activator use a non-public constructor. OnCreateMainForm is then
        ' called by hand to fill MainForm.
        Dim app As Object = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main As Form = CType(appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Form)
        Assert.IsType(Of Form1)(main)
        main.Show()
        Assert.True(main.Visible)
        Assert.Equal("Simple Calculator (Windows)", main.Text)
        ' This form is not the fixture's form, so the test disposes it itself.
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ChoosingAnOperation_ShowsItsSymbolAndEmptiesTheAnswer()
        ' Starting from a real answer shows that each later change of operation is what empties
        ' the label; the list ends on AddRb so going back to addition is checked too.
        Calculate("1", "2", "AddRb")
        Assert.Equal("3", Answer)
        For Each choice In {({"SubtractRb", "-"}), ({"MultiplyRb", "•"}), ({"DivideRb", "÷"}), ({"ExponentRb", "xⁿ"}), ({"ModulusRb", "%"}), ({"AddRb", "+"})}
            Find(Of RadioButton)(choice(0)).Checked = True
            Assert.Equal(choice(1), Find(Of Label)("symbolLbl").Text)
            Assert.Equal("", Answer)
        Next
    End Sub

    <Fact>
    Public Sub Calculate_ShowsTheAnswerOfEachOperation()
        ' With 12.5 and 4: 12.5 + 4 = 16.5, 12.5 × 4 = 50, 12.5 ÷ 4 = 3.125, 12.5⁴ = 24414.0625,
        ' and 12.5 Mod 4 = 0.5. Each case must open no message.
        For Each expected In {({"AddRb", "16.5"}), ({"SubtractRb", "8.5"}), ({"MultiplyRb", "50"}), ({"DivideRb", "3.125"}), ({"ExponentRb", "24414.0625"}), ({"ModulusRb", "0.5"})}
            Assert.Empty(Calculate("12.5", "4", expected(0)))
            Assert.Equal(expected(1), Answer)
        Next
        Calculate("1,234.5", "1", "AddRb")
        Assert.Equal("1235.5", Answer)
        ' Each pair gives about 10³⁰ (999999999999999² ≈ 10³⁰, 10²⁵ ÷ 10⁻⁵ = 10³⁰, 10³⁰), and the
        ' test expects exactly one range message for it.
        For Each outOfRange In {({"999999999999999", "999999999999999", "MultiplyRb"}), ({"10000000000000000000000000", "0.00001", "DivideRb"}), ({"10", "30", "ExponentRb"})}
            Assert.Equal({"Error:Answer is out of range"}, Calculate(outOfRange(0), outOfRange(1), outOfRange(2)))
        Next
    End Sub

    <Fact>
    Public Sub Clear_EmptiesTheNumbersTheAnswerAndTheOperation()
        Calculate("12.5", "4", "MultiplyRb")
        ' The helper is used so that a message box opened by Clear cannot block the test; its
        ' texts are not checked.
        ClickAndCloseMessages("ClearBtn")
        Assert.Equal("", Find(Of NumericUpDown)("userInput1textbox").Text)
        Assert.Equal("", Find(Of NumericUpDown)("userInput2textbox").Text)
        Assert.Equal("", Answer)
        Assert.Equal("", Find(Of Label)("symbolLbl").Text)
        Assert.DoesNotContain(form.Controls.OfType(Of RadioButton)(), Function(rb) rb.Checked)
    End Sub

    <Fact>
    Public Sub Help_ShowsItsTwelveMessagesInOrder()
        Assert.Equal({
            "Welcome to the Convient Help Box",
            "Here we will explain how to use the GUI",
            "Click on the operation to use it",
            "You can only use one operation at a time",
            "Use the arrows or click and type to use the number boxes",
            "These are able to go up to 99 decimal places",
            "This [] is a null symbol",
            "This shows up on boot up and is used only for development to see the labels",
            "When you have all the numbers selected, click the calculate button to receive the answer",
            "you can click the clear button to set all numbers to 0 and deselect all operations",
            "The modulus operation returns the remainder of the quotient of a division problem",
            "this is the end of the Convenient Help Box"}, ClickAndCloseMessages("HelpBtn"))
    End Sub

    <Fact>
    Public Sub Calculate_WithAnEmptyNumberBoxOrNoOperation_ShowsAMessageAndNoAnswer()
        Assert.Equal({"Please choose an operation"}, Calculate("1", "2", Nothing))
        ' When no operation is chosen, the answer label is expected to read "[]" rather than be
        ' emptied.
        Assert.Equal("[]", Answer)
        Assert.Equal({"Please enter a number"}, Calculate("1", "", "AddRb"))
        Assert.Equal("", Answer)
    End Sub

    <Fact>
    Public Sub Calculate_ByZero_ShowsAMessage_ButZeroDividedByANumberIsZero()
        Assert.Equal({"Error:Cannot divide by 0"}, Calculate("5", "0", "DivideRb"))
        Assert.Equal("", Answer)
        ' Zero divided by 5 gives 0 without a message, so only a zero divisor is refused, for both
        ' division and modulus.
        Assert.Empty(Calculate("0", "5", "DivideRb"))
        Assert.Equal("0", Answer)
        Assert.Equal({"Error:Cannot divide by 0"}, Calculate("5", "0", "ModulusRb"))
        Assert.Equal("", Answer)
    End Sub

    <Fact>
    Public Sub Calculate_ModulusTakesTheSignOfTheDividend()
        Calculate("-7", "3", "ModulusRb")
        ' VB's Mod truncates toward zero: -7 = (-2 × 3) + (-1), so the remainder is -1, not 2.
        Assert.Equal("-1", Answer)
    End Sub
End Class
