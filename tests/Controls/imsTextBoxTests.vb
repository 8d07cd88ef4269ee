Imports System.ComponentModel
Imports System.Reflection
Imports Xunit
Imports TorroNex

Namespace ControlsTests

    ''' <summary>
    ''' The number box of the main window, alone; the tests run in a culture whose decimal point is ".".
    ''' </summary>
    Public Class imsTextBoxTests

        ' 1.1 typed into a box whose maximum is 1.1 is taken and shown as within its limits (it was
        ' read at single precision, came out above 1.1 and was refused).
        <Fact>
        Public Sub AValueTypedEqualToTheMaximumIsTaken()
            Dim box As New imsTextBox With {.DecimalPlaces = 2, .Max = 1.1, .ShowMaxError = False}
            box.Text = "1.1"
            Dim e As New CancelEventArgs
            GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
            Assert.False(e.Cancel)
            Assert.Equal({"1.10", "White"}, {box.Text, box.BackColor.Name})
        End Sub

        ' With CommaAsDecimal the comma is the decimal point (it was read as a group separator: 15).
        <Fact>
        Public Sub ACommaTypedWithCommaAsDecimalIsTheDecimalPoint()
            Dim box As New imsTextBox With {.DecimalPlaces = 2, .CommaAsDecimal = True}
            box.Text = "1,5"
            Assert.Equal(1.5, box.Value)
        End Sub

        ' A value keeps the decimals the box doesn't show, set by code or typed into a box whose
        ' decimals shrink as the number grows (it became the text shown: 1.23, and 1001 for 1000.5).
        <Fact>
        Public Sub AValueKeepsTheDecimalsTheBoxDoesNotShow()
            Dim box As New imsTextBox With {.DecimalPlaces = 2, .Value = 1.2345}
            Assert.Equal({"1.23", "1.2345"}, {box.Text, box.Value.ToString()})
            Dim tds As New imsTextBox With {.DecimalPlaces = 3, .FixedDecimal = False}
            tds.Text = "1000.5"
            GetType(Control).GetMethod("OnValidating", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tds, {New CancelEventArgs})
            Assert.Equal(1000.5, tds.Value)
        End Sub

        ' Flashing set False stops the flashing: the colour changes no more (it went on for FlashSecs).
        <Fact>
        Public Sub FlashingSetFalseStopsTheFlashing()
            Dim box As New imsTextBox With {.Flashing = True}
            box.Flashing = False
            Dim changes As Integer = 0
            AddHandler box.BackColorChanged, Sub() changes += 1
            Dim until As Date = Now.AddMilliseconds(700)
            Do While Now < until
                Application.DoEvents()
            Loop
            Assert.Equal(0, changes)
        End Sub

    End Class

End Namespace
