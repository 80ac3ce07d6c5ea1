''' <summary>
''' Implements a two-number calculator form: the user enters two numbers, picks one of six operation
''' radio buttons, and clicks Calculate to show the result in AnswerLbl. Each radio button's
''' CheckedChanged handler puts the operator sign in symbolLbl and blanks any earlier answer. The
''' Calculate handler validates input, parses both numbers as Double, and converts each result to
''' Decimal before display. Out-of-range or zero-divisor cases are reported in message boxes. Clear
''' empties both inputs and the labels and unchecks the selected operation.
''' </summary>
Public Class Form1


    Private Sub userInput1textbox_TextChanged(sender As Object, e As EventArgs) Handles userInput1textbox.TextChanged

    End Sub

    Private Sub userInput2textbox_TextChanged(sender As Object, e As EventArgs) Handles userInput2textbox.TextChanged

    End Sub

    Private Sub CalculateBtn_Click(sender As Object, e As EventArgs) Handles CalculateBtn.Click
        ' Only an exactly empty string is caught here, so text made of spaces still reaches
        ' Double.Parse.
        If userInput1textbox.Text = "" OrElse userInput2textbox.Text = "" Then
            MessageBox.Show("Please enter a number")
            Return
        End If
        ' The message shows only when none of the six operations is checked.
        If Not AddRb.Checked And Not SubtractRb.Checked And Not MultiplyRb.Checked And Not DivideRb.Checked And Not ExponentRb.Checked And Not ModulusRb.Checked Then
            MessageBox.Show("Please choose an operation")
            Return
        End If

        ' Double.Parse reads the text using the current culture's number format.
        Dim number1 As Double = Double.Parse(userInput1textbox.Text)
        Dim number2 As Double = Double.Parse(userInput2textbox.Text)


        If AddRb.Checked = True Then
            ' Assigning the Double result to a Decimal converts it, so the label uses Decimal
            ' formatting with no exponent notation. For example, 1e20 + 0 displays as
            ' 100000000000000000000.
            Dim addAnswer As Decimal = number1 + number2
            AnswerLbl.Text = addAnswer.ToString()
        ElseIf SubtractRb.Checked = True Then
            Dim subtractAnswer As Decimal = number1 - number2
            AnswerLbl.Text = subtractAnswer.ToString()
        ElseIf DivideRb.Checked = True Then
            ' Zero divided by any other number is 0; 0 ÷ 0 falls through to the divide-by-zero error.
            If number1 = 0 AndAlso number2 <> 0 Then
                ' The Decimal is left at its default of zero, so the label shows 0 without
                ' dividing.
                Dim divideAnswer As Decimal
                AnswerLbl.Text = divideAnswer.ToString()
            ElseIf number2 = 0 Then
                MessageBox.Show("Error:Cannot divide by 0")
                Return
            Else
                Try
                    ' The quotient can exceed Decimal's range even when both inputs fit. For
                    ' example, 1e28 / 0.01 gives 1e30, so the conversion throws OverflowException,
                    ' which is caught below.
                    Dim divideAnswer As Decimal = number1 / number2
                    AnswerLbl.Text = divideAnswer.ToString()
                Catch ex As OverflowException
                    MessageBox.Show("Error:Answer is out of range")
                End Try
            End If
        ElseIf MultiplyRb.Checked = True Then
            Try
                ' For example, 1e15 * 1e15 gives 1e30, which is above Decimal's maximum, so the
                ' conversion throws and the range message is shown.
                Dim multiplyAnswer As Decimal = number1 * number2
                AnswerLbl.Text = multiplyAnswer.ToString()
            Catch ex As OverflowException
                MessageBox.Show("Error:Answer is out of range")
            End Try
        ElseIf ExponentRb.Checked Then
            ' A result outside Decimal's range of about ±7.9e28, or a NaN (e.g. a negative base
            ' with a fractional power), raises OverflowException on the conversion to Decimal, which
            ' is reported as out of range.
            Try
                Dim exponentAnswer As Decimal = Math.Pow(number1, number2)
                AnswerLbl.Text = exponentAnswer.ToString()
            Catch ex As OverflowException
                MessageBox.Show("Error:Answer is out of range")
            End Try
        ElseIf ModulusRb.Checked = True Then
            ' Double Mod 0 yields NaN, which could not be converted to Decimal, so a zero divisor
            ' is stopped here with a message.
            If number2 = 0 Then
                MessageBox.Show("Error:Cannot divide by 0")
                Return
            End If
            ' Mod on Doubles keeps the sign of the first number and allows fractions. For example,
            ' -7 Mod 3 gives -1, and 7.5 Mod 2 gives 1.5.
            Dim modulusAnswer As Decimal = number1 Mod number2
            AnswerLbl.Text = modulusAnswer.ToString()
        End If


    End Sub

    Private Sub ClearBtn_Click(sender As Object, e As EventArgs) Handles ClearBtn.Click

        Dim EmptyTextbox As String = ""
        userInput1textbox.Text = EmptyTextbox
        userInput2textbox.Text = EmptyTextbox
        AnswerLbl.Text = EmptyTextbox


        ' Unchecking a button raises its CheckedChanged handler, which writes the operator sign
        ' back into symbolLbl. Each branch therefore blanks symbolLbl after unchecking, not
        ' before.
        If AddRb.Checked = True Then
            AddRb.Checked = False
            symbolLbl.Text = EmptyTextbox
        ElseIf SubtractRb.Checked = True Then
            SubtractRb.Checked = False
            symbolLbl.Text = EmptyTextbox
        ElseIf MultiplyRb.Checked = True Then
            MultiplyRb.Checked = False
            symbolLbl.Text = EmptyTextbox
        ElseIf DivideRb.Checked = True Then
            DivideRb.Checked = False
            symbolLbl.Text = EmptyTextbox
        ElseIf ExponentRb.Checked = True Then
            ExponentRb.Checked = False
            symbolLbl.Text = EmptyTextbox
        ElseIf ModulusRb.Checked = True Then
            ModulusRb.Checked = False
            symbolLbl.Text = EmptyTextbox
        End If


    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The operation handlers ignore the Checked value, so they also run when a button is
    ''' unchecked. Blanking AnswerLbl keeps an old result from showing next to a different operator.
    ''' </summary>
    Private Sub AddRb_CheckedChanged(sender As Object, e As EventArgs) Handles AddRb.CheckedChanged
        symbolLbl.Text = "+"
        AnswerLbl.Text = ""
    End Sub

    Private Sub SubtractRb_CheckedChanged(sender As Object, e As EventArgs) Handles SubtractRb.CheckedChanged
        symbolLbl.Text = "-"
        AnswerLbl.Text = ""
    End Sub

    Private Sub MultiplyRb_CheckedChanged(sender As Object, e As EventArgs) Handles MultiplyRb.CheckedChanged
        symbolLbl.Text = "•"
        AnswerLbl.Text = ""
    End Sub

    Private Sub DivideRb_CheckedChanged(sender As Object, e As EventArgs) Handles DivideRb.CheckedChanged
        symbolLbl.Text = "÷"
        AnswerLbl.Text = ""
    End Sub

    Private Sub ExponentRb_CheckedChanged(sender As Object, e As EventArgs) Handles ExponentRb.CheckedChanged
        symbolLbl.Text = "xⁿ"
        AnswerLbl.Text = ""
    End Sub

    Private Sub ModulusRb_CheckedChanged(sender As Object, e As EventArgs) Handles ModulusRb.CheckedChanged
        symbolLbl.Text = "%"
        AnswerLbl.Text = ""
    End Sub

    ''' <summary>
    ''' Each MessageBox.Show call is modal, so the messages appear one at a time, and each must be
    ''' closed before the next one opens.
    ''' </summary>
    Private Sub HelpBtn_Click(sender As Object, e As EventArgs) Handles HelpBtn.Click
        MessageBox.Show("Welcome to the Convient Help Box")
        MessageBox.Show("Here we will explain how to use the GUI")
        MessageBox.Show("Click on the operation to use it")
        MessageBox.Show("You can only use one operation at a time")
        MessageBox.Show("Use the arrows or click and type to use the number boxes")
        MessageBox.Show("These are able to go up to 99 decimal places")
        MessageBox.Show("This [] is a null symbol")
        MessageBox.Show("This shows up on boot up and is used only for development to see the labels")
        MessageBox.Show("When you have all the numbers selected, click the calculate button to receive the answer")
        MessageBox.Show("you can click the clear button to set all numbers to 0 and deselect all operations")
        MessageBox.Show("The modulus operation returns the remainder of the quotient of a division problem")
        MessageBox.Show("this is the end of the Convenient Help Box")
    End Sub
End Class
