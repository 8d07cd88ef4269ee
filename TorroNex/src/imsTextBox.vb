' Implements a WinForms text box for numeric entry. It filters keystrokes, reads the typed value
' into m_Value as the text changes, and checks that value against the Max and Min limits when
' focus leaves the box. It then writes the value back formatted to a set number of decimals, or by
' magnitude. The Value setter colours the box by which limit band the value falls in and then
' calls Refresh, which rewrites the text. GotFocus records the value that Validating restores when
' an input is rejected. The box also raises events to hide an attached result panel or calendar,
' can flash on a timer, and can demote sibling boxes when it is made primary.
Imports System.Windows.Forms

Public Class imsTextBox

    ''' <summary>
    ''' Set by the first click after gaining focus and cleared in LostFocus, so only that first
    ''' click selects all the text.
    ''' </summary>
    Private m_CurrentlyInFocus As Boolean = False 'True if cell is currently in focus
    Private m_LeftForm As Form 'left input form
    Private m_RightForm As Form 'right input form
    Private m_GroupBox As Panel
    Private m_MonthCalender As MonthCalendar

    Public Property IsNumeric As Boolean = True
    Public Property AllowDecimal As Boolean = False
    Public Property AllowBlank As Boolean = False
    Public Property IsCalculated As Boolean = False
    Public Property IsPermDisabled As Boolean = False
    Public Property ReverseMax As Boolean = False
    Public Property AllowAboveMaximum As Boolean = False
    Public Property AllowBelowMinimum As Boolean = False
    Public Property ShowMaxError As Boolean = True
    Public Property ShowMinError As Boolean = True
    Public Property ResetValueAfterMessage As Boolean = True
    ''' <summary>
    ''' Untyped, so ShowErrorMessage calls on it are late-bound. The form found must expose that
    ''' method. It is filled lazily in GotFocus or Validating when still Nothing.
    ''' </summary>
    Private ErrForm
    Public Property FixedDecimal As Boolean = True
    Public Property CommaAsDecimal As Boolean = False
    Private PreviousColor As Color
    ''' <summary>
    ''' The value to revert to when Validating rejects an input. It is captured in GotFocus and
    ''' updated at the end of each Value set.
    ''' </summary>
    Private m_PreviousValue As Double = 0 'Previous data value
    Private m_Value As Double = 0                'Current data value

    ''' <summary>
    ''' Setting Value recolours the box against Max, Max2 and Min, rewrites the text through
    ''' Refresh, and makes the new value the revert point. For example, with Max 100, Max2 80 and
    ''' Min 10: 120 gives the error colour, 90 gives orange, 50 gives white, and 5 gives white and
    ''' then blue.
    ''' </summary>
    Public Property Value() As Double
        Get
            Return m_Value
        End Get
        Set(ByVal vNewValue As Double)
            If IsNumeric = True Then
                m_Value = vNewValue
            Else
                m_Value = vNewValue
            End If

            ' ReverseMax flips the comparisons, so low values are flagged. Below Max gets the
            ' error colour, and below Max2 gets orange. Value and limits are compared at single
            ' precision, the one TextChanged reads a typed value at, so a limit typed is not beyond
            ' itself.
            If ReverseMax = True Then
                If CSng(m_Value) < CSng(Max) Then
                    ' An out-of-range box that is disabled is re-enabled as read-only.
                    ' IsPermDisabled records this so the in-range branch can disable it again.
                    If Enabled = False Then
                        IsPermDisabled = True
                        Enabled = True
                        Me.ReadOnly = True
                    End If
                    BackColor = ErrorForeColorMax
                    ForeColor = Color.White
                ElseIf CSng(m_Value) < CSng(Max2) Then
                    If Enabled = False Then
                        IsPermDisabled = True
                        Enabled = True
                        Me.ReadOnly = True
                    End If

                    BackColor = Color.Orange
                    Me.ForeColor = Color.Black
                Else
                    ' This is the only place the box is disabled again. It happens when the value
                    ' returns to range and the box had been marked as permanently disabled.
                    If IsPermDisabled = True Then Enabled = False
                    Me.ReadOnly = False

                    BackColor = Color.White
                    Me.ForeColor = Color.Black
                End If
            Else
                If CSng(m_Value) > CSng(Max) Then
                    If Enabled = False Then
                        IsPermDisabled = True
                        Enabled = True
                        Me.ReadOnly = True
                    End If
                    BackColor = ErrorForeColorMax
                    Me.ForeColor = Color.White
                ElseIf CSng(m_Value) > CSng(Max2) Then
                    If Enabled = False Then
                        IsPermDisabled = True
                        Enabled = True
                        Me.ReadOnly = True
                    End If

                    BackColor = Color.Orange
                    Me.ForeColor = Color.Black
                Else
                    Try
                        If IsPermDisabled = True Then Enabled = False
                        Me.ReadOnly = False

                        BackColor = Color.White

                        Me.ForeColor = Color.Black
                    Catch ex As Exception
                    End Try
                End If

                ' The Min test runs after the Max colouring, so a value below Min always ends
                ' blue. With ReverseMax set, there is no Min test here.
                If CSng(m_Value) < CSng(Min) Then
                    If Enabled = False Then
                        IsPermDisabled = True
                        Enabled = True
                        Me.ReadOnly = True
                    End If
                    Me.ForeColor = Color.White
                    BackColor = Color.Blue
                End If
            End If
            ' Refresh reformats the text from m_Value. Read-only boxes skip TextChanged, so
            ' m_Value is not re-read from that rounded text.
            Me.Refresh()
            m_PreviousValue = m_Value
        End Set
    End Property
    Public Property gbCalcResult() As Panel
        Get
            Return m_GroupBox
        End Get
        Set(ByVal Value As Panel)
            m_GroupBox = Value
        End Set
    End Property
    Public Property mcMonthCalender() As MonthCalendar
        Get
            Return m_MonthCalender
        End Get
        Set(ByVal Value As MonthCalendar)
            m_MonthCalender = Value
        End Set
    End Property

    Public Event ReturnToRunMode()
    Public Event MonthCalenderFalse()
    Public Property DecimalPlaces As Integer = 0
    Private _MaxAggresive As Double = Double.MaxValue          'Maximum data value
    Public Property Max() As Double
        Get
            Return _MaxAggresive
        End Get
        Set(ByVal Value As Double)
            _MaxAggresive = Value
            ' Only the foreground is changed when the value is above the new Max. The background
            ' is left as the Value setter last set it, and a value below Min is painted blue.
            If m_Value > Max Then
                If BackColor = Color.Red Then
                    ForeColor = Color.White
                Else
                    ForeColor = Color.Black
                End If
            ElseIf m_Value < Min Then
                ForeColor = Color.White
                BackColor = Color.Blue
            End If
            Me.Refresh()
        End Set
    End Property

    Private _MaxTypical As Double = Double.MaxValue        'Maximum data value
    ''' <summary>
    ''' Its setter applies the same foreground-only recolouring as Max, but against Max2.
    ''' </summary>
    Public Property Max2() As Double
        Get
            Return _MaxTypical
        End Get
        Set(ByVal Value As Double)
            _MaxTypical = Value
            If m_Value > Max2 Then
                If BackColor = Color.Red Then
                    ForeColor = Color.White
                Else
                    ForeColor = Color.Black
                End If
            ElseIf m_Value < Min Then
                ForeColor = Color.White
                BackColor = Color.Blue
            End If
            Me.Refresh()
        End Set
    End Property

    Private _MaxConservative As Double = Double.MaxValue          'Maximum data value
    ''' <summary>
    ''' Its setter applies the same foreground-only recolouring as Max, but against Max3.
    ''' </summary>
    Public Property Max3() As Double
        Get
            Return _MaxConservative
        End Get
        Set(ByVal Value As Double)
            _MaxConservative = Value
            If m_Value > Max3 Then
                If BackColor = Color.Red Then
                    ForeColor = Color.White
                Else
                    ForeColor = Color.Black
                End If
            ElseIf m_Value < Min Then
                ForeColor = Color.White
                BackColor = Color.Blue
            End If
            Me.Refresh()
        End Set
    End Property

    Private _Min As Double = 0
    Public Property Min() As Double
        Get
            Return _Min
        End Get
        Set(ByVal Value As Double)
            _Min = Value
            ' The foreground takes the error colour above Max and NormalForeColor when the value
            ' is in range. The background becomes blue only when the value is below the new Min.
            If m_Value > Max Then
                If BackColor = Color.Red Then
                    ForeColor = Color.White
                Else
                    ForeColor = Me.ErrorForeColorMax
                End If
            ElseIf m_Value < Min Then
                ForeColor = Color.White
                BackColor = Color.Blue
            Else
                ForeColor = Me.NormalForeColor
            End If
            Me.Refresh()
        End Set
    End Property

    Public Property AllowNegative As Boolean = False
    Public Property ErrorMessageMaximumValue As String = "Value more than Maximum: "
    Public Property ErrorMessageMinimumValue As String = "Value less than Minimum: "
    Public Property NormalForeColor As Color = Color.Black
    Public Property ErrorForeColorMax As Color = Color.Red
    Public Property ErrorForeColorMin As Color = Color.Blue
    Public Property PreClickValidationPassed As Boolean = False
    Public Event PreClickValidation()
    Private m_IsPrimary As Boolean = False
    ''' <summary>
    ''' Making a box primary whitens its background and sets IsPrimary False on every box in
    ''' ReferenceTextBoxes. Setting False only stores the flag, so the demotion does not cascade
    ''' further.
    ''' </summary>
    Public Property IsPrimary() As Boolean
        Get
            Return m_IsPrimary
        End Get
        Set(ByVal Value As Boolean)

            m_IsPrimary = Value
            If m_IsPrimary = True Then
                BackColor = Color.White
                If ReferenceTextBoxes IsNot Nothing Then
                    For Each ctrl As imsTextBox In ReferenceTextBoxes
                        ctrl.IsPrimary = False
                    Next
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Sibling boxes that lose primary status when this one becomes primary. Nothing is done when
    ''' this is Nothing.
    ''' </summary>
    Public Property ReferenceTextBoxes As List(Of imsTextBox)
    Private m_IsEdited As Boolean = False
    ''' <summary>
    ''' Becomes True on the first keystroke that reaches the value update in KeyDown. Navigation
    ''' keys skip that update, and nothing in this class clears the flag.
    ''' </summary>
    Public ReadOnly Property IsEdited As Boolean
        Get
            Return m_IsEdited
        End Get
    End Property
    Private m_Flashing As Boolean = False
    ''' <summary>
    ''' Flash length in seconds. At 200 ms per tick, the default 5 gives 25 colour toggles.
    ''' </summary>
    Private m_FlashSecs As Integer = 5
    Private m_FlashDur As Integer = 0
    Private WithEvents tmrFlash As Timer
    Public Property Flashing As Boolean
        Get
            Return m_Flashing
        End Get
        Set(value As Boolean)
            m_Flashing = value
            ' Starting a flash resets the elapsed time and reuses one timer, created on first use.
            ' Setting True again restarts the count.
            If m_Flashing = True Then
                m_FlashDur = 0
                If tmrFlash Is Nothing Then
                    tmrFlash = New Global.System.Windows.Forms.Timer()
                End If
                tmrFlash.Interval = 200
                tmrFlash.Start()
            ElseIf tmrFlash IsNot Nothing AndAlso tmrFlash.Enabled Then
                ' Turning it off ends a flashing as its last tick does, without taking the focus.
                tmrFlash.Stop()
                BackColor = Color.White
            End If
        End Set
    End Property
    Public Property FlashSecs As Integer
        Get
            Return m_FlashSecs
        End Get
        Set(value As Integer)
            m_FlashSecs = value
        End Set
    End Property

    Public Property frmLeft() As Form
        Set(ByVal Value As Form)
            m_LeftForm = Value
        End Set
        Get
            Return m_LeftForm
        End Get
    End Property
    Public Property frmRight() As Form
        Set(ByVal Value As Form)
            m_RightForm = Value
        End Set
        Get
            Return m_RightForm
        End Get
    End Property

    ''' <summary>
    ''' Selects the whole content so the first click after gaining focus lets the user type over the
    ''' value. Later clicks place the caret normally.
    ''' </summary>
    Private Sub imsTextBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        If m_CurrentlyInFocus = False Then
            SelectAll()
            m_CurrentlyInFocus = True  'Only when the user's clicked the cell de we not want to automatically highlight its entire contents
        End If
    End Sub

    ''' <summary>
    ''' When IsNumeric is set, only digits, one decimal separator, an allowed leading minus,
    ''' navigation keys and Enter get through. Every other key is suppressed before it reaches the
    ''' text. The pre-keystroke text is then parsed into m_Value, and any visible calculation panel
    ''' or calendar is hidden.
    ''' </summary>
    Private Sub imsTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If Me.IsNumeric Then
            ' KeyData includes modifier bits, so a digit held with Shift or Ctrl falls outside
            ' these ranges and ends in the final suppressing branch.
            If (e.KeyData >= Keys.D0) And (e.KeyData <= Keys.D9) Then
                'Do nothing
            ElseIf (e.KeyData = Keys.OemPeriod) Or (e.KeyData = Keys.Decimal) Then
                ' A culture with a comma decimal separator switches the box to comma mode. Nothing
                ' in this class switches it back.
                If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
                    Me.CommaAsDecimal = True
                End If
                If CommaAsDecimal = True Then
                    If ((Me.Text.Contains(",")) And (Me.SelectionLength = 0)) Or (Me.DecimalPlaces = 0) Then
                        Beep()
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                    ' In comma mode the period key is swallowed and a comma is typed in its place.
                    ' A second separator is refused unless a selection is being replaced. Every
                    ' separator is refused when DecimalPlaces is 0.
                    e.SuppressKeyPress = True
                    SendKeys.Send(",")
                    Exit Sub
                Else
                    If ((Me.Text.Contains(".")) And (Me.SelectionLength = 0)) Or (Me.DecimalPlaces = 0) Then
                        Beep()
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                End If
            ElseIf e.KeyData = Keys.Oemcomma Then
                ' The comma key is a decimal separator only in comma mode. Otherwise it is refused
                ' with a beep.
                If Not CommaAsDecimal Then
                    Beep()
                    e.SuppressKeyPress = True
                    Exit Sub
                Else

                    If ((Me.Text.Contains(",")) And (Me.SelectionLength = 0)) Or (Me.DecimalPlaces = 0) Then
                        Beep()
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                End If
            ElseIf (e.KeyData >= Keys.NumPad0) And (e.KeyData <= Keys.NumPad9) Then
                'Do nothing
            ElseIf e.KeyData = Keys.OemMinus Then
                ' A minus is refused silently when negatives are not allowed. Otherwise it is
                ' accepted only at the start of the text and only once.
                If Me.AllowNegative = False Then
                    e.SuppressKeyPress = True
                    Exit Sub
                Else
                    If (Me.SelectionStart > 0) Or (Me.Text.Contains("-")) Then
                        Beep()
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                End If
            ElseIf (e.KeyData = Keys.Back) Or (e.KeyData = Keys.Delete) Or (e.KeyData = Keys.End) Or (e.KeyData = Keys.Home) Or (e.KeyData = Keys.Left) Or (e.KeyData = Keys.Right) Then
                'Allow non-numerics
                GoTo CheckReadOnly
            ElseIf e.KeyData = Keys.Enter Then
                If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
                    Me.CommaAsDecimal = True
                End If
                ' Enter is turned into Tab, so focus moves on and the Validating check runs.
                e.SuppressKeyPress = True
                SendKeys.Send("{TAB}")
            Else
                ' Any other key is suppressed and skips the value update below.
                e.SuppressKeyPress = True
                Exit Sub
            End If
            ' Refuses a keystroke when the caret is after the separator and that many decimals are
            ' already typed. For example, with DecimalPlaces 2 and text "12.34", the separator is
            ' at index 2, and 5 - 2 - 1 = 2 is already at the limit, so the key is refused.
            If ((Me.DecimalPlaces > 0) And ((Me.Text.Contains(".")) Or (Me.Text.Contains(",")))) Then
                Dim DecimalSeparatorIndex As Integer
                If Me.CommaAsDecimal = True Then
                    DecimalSeparatorIndex = Me.Text.IndexOf(",")
                Else
                    DecimalSeparatorIndex = Me.Text.IndexOf(".")
                End If
                If Me.SelectionStart > DecimalSeparatorIndex Then
                    If Me.TextLength - DecimalSeparatorIndex - 1 >= Me.DecimalPlaces Then
                        Beep()
                        e.SuppressKeyPress = True
                        Exit Sub
                    End If
                End If
            End If

        End If
        ' KeyDown runs before the key changes the text, so this parses the text as it was. Val
        ' reads only a period as the decimal point and stops at the first invalid character, hence
        ' the comma replacement. TextChanged then reads the new text.
        Me.IsCalculated = False
        If Me.CommaAsDecimal = True Then
            m_Value = Microsoft.VisualBasic.Conversion.Val(Me.Text.Replace(",", "."))
        Else
            m_Value = Microsoft.VisualBasic.Conversion.Val(Me.Text)
        End If

        m_IsEdited = True
' Navigation keys jump straight here, so they do not mark the box edited. Any editable keystroke
' hides a visible result panel or calendar and raises the matching event.
CheckReadOnly:
        If Me.ReadOnly = False Then
            If Not (gbCalcResult Is Nothing) Then
                If gbCalcResult.Visible Then
                    gbCalcResult.Visible = False
                    RaiseEvent ReturnToRunMode()
                End If
            End If

            If Not (m_MonthCalender Is Nothing) Then
                If mcMonthCalender.Visible Then
                    mcMonthCalender.Visible = False
                    RaiseEvent MonthCalenderFalse()
                End If

            End If
        End If


    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BorderStyle = BorderStyle.FixedSingle

        ' At construction the control usually has no parent yet, so this can be Nothing. That is
        ' why GotFocus and Validating look the form up again.
        ErrForm = Me.FindForm()
    End Sub
    Private Sub imsTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' Text written while the box is read-only, including by Refresh, leaves m_Value alone.
        If Me.ReadOnly Then Exit Sub
        ' Typing while flashing sets the elapsed time to the full length, so the next timer tick
        ' ends the flash.
        If m_Flashing Then m_FlashDur = (m_FlashSecs * 1000)
        Try
            If Me.Text = "" Then
                m_Value = 0
            Else

                ' CSng parses with the current culture at single precision; with CommaAsDecimal
                ' the comma is first made the culture's decimal separator. Text that does not
                ' parse leaves m_Value unchanged, and empty text gives 0.
                m_Value = CSng(If(CommaAsDecimal, Me.Text.Replace(",", System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator), Me.Text))
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' When focus leaves, checks the entered value against the limits, showing a message through
    ''' the form. A rejected value is reverted to the value held at focus time and focus is kept. An
    ''' accepted value is stored through Value and written back formatted.
    ''' </summary>
    Private Sub imsTextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Validating
        If Me.ReadOnly Then Exit Sub
        ' A box that never had the focus is checked too when its window closes (under Mono).
        If ErrForm Is Nothing Then ErrForm = Me.FindForm()
        ' Non-numeric boxes are not checked or reformatted here. AllowBlank lets empty text pass
        ' without a check, leaving m_Value as TextChanged set it (0 for empty text).
        If IsNumeric = True Then
            If AllowBlank = True Then
                If Me.Text = "" Then Exit Sub
            End If
            If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
                Me.CommaAsDecimal = True
            End If
            ' In comma mode, m_Value is turned into text, which is comma-separated under such a
            ' culture, and then converted back to a period form for Val. For example, 12.5 becomes
            ' "12,5", then "12.5", then 12.5.
            Dim ExpectedValue As Double
            If Me.CommaAsDecimal = True Then
                ExpectedValue = Microsoft.VisualBasic.Conversion.Val(m_Value.ToString.Replace(",", "."))
            Else
                ExpectedValue = Microsoft.VisualBasic.Conversion.Val(m_Value)
            End If
            ' With ReverseMax, values below Max are the error case. They use the minimum message
            ' and AllowBelowMinimum, and ResetValueAfterMessage is not consulted. The limits are
            ' compared at single precision, as in the Value setter.
            If Me.ReverseMax = True Then
                If CSng(ExpectedValue) < CSng(Max) Then
                    If ShowMinError = True Then
                        ' An empty message suppresses the box. A message containing "range" in any
                        ' case is shown as it stands; otherwise the limit is appended to it.
                        If ErrorMessageMinimumValue <> "" Then
                            If ErrorMessageMinimumValue.ToLower.Contains("range") Then
                                ErrForm.ShowErrorMessage(ErrorMessageMinimumValue, MsgBoxStyle.Critical, "Error")
                            Else
                                ErrForm.ShowErrorMessage(ErrorMessageMinimumValue & Min, MsgBoxStyle.Critical, "Error")
                            End If
                        End If
                    End If
                    ' If the box became read-only while the message was shown, the input is left
                    ' as it is.
                    If Me.ReadOnly Then Exit Sub
                    If AllowBelowMinimum = False Then
                        ' Value = m_PreviousValue repaints and rewrites the old value. Setting
                        ' Cancel with Focus keeps the user in the box until an acceptable value is
                        ' entered.
                        Value = m_PreviousValue
                        e.Cancel = True
                        Me.Focus()
                        Exit Sub
                    End If
                End If
            Else
                If CSng(ExpectedValue) > CSng(Max) Then
                    If ShowMaxError = True Then
                        If ErrorMessageMaximumValue <> "" Then

                            If ErrorMessageMaximumValue.ToLower.Contains("range") Then
                                ErrForm.ShowErrorMessage(ErrorMessageMaximumValue, MsgBoxStyle.Critical, "MelriTix")
                            Else
                                ErrForm.ShowErrorMessage(ErrorMessageMaximumValue & Max, MsgBoxStyle.Critical, "MelriTix")
                            End If
                        End If
                    End If
                    If Me.ReadOnly Then Exit Sub
                    ' With ResetValueAfterMessage off, a value above Max is only reported. It is
                    ' then accepted, once it passes the Min check.
                    If ResetValueAfterMessage = True Then
                        If AllowAboveMaximum = False Then
                            Value = m_PreviousValue
                            e.Cancel = True
                            Me.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' Runs whether or not ReverseMax is set, so a reversed box is also checked against
            ' Min.
            If CSng(ExpectedValue) < CSng(Min) Then
                If ShowMinError = True Then
                    If ErrorMessageMinimumValue <> "" Then
                        If ErrorMessageMinimumValue.ToLower.Contains("range") Then
                            ErrForm.ShowErrorMessage(ErrorMessageMinimumValue, MsgBoxStyle.Critical, "MelriTix")
                        Else
                            ErrForm.ShowErrorMessage(ErrorMessageMinimumValue & Min, MsgBoxStyle.Critical, "MelriTix")
                        End If
                    End If
                End If
                If Me.ReadOnly Then Exit Sub
                If ResetValueAfterMessage = True Then
                    If AllowBelowMinimum = False Then
                        Value = m_PreviousValue
                        e.Cancel = True
                        Me.Focus()
                        Exit Sub
                    End If
                End If
            End If
            ' Going through the setter recolours the box and makes this value the new revert
            ' point.
            Value = ExpectedValue


            ' "#0" keeps at least one integer digit. For example, DecimalPlaces 2 gives "#0.00",
            ' so 3.14159 is shown as "3.14".
            Dim Formatter As String = "#0"

            If DecimalPlaces > 0 Then
                Formatter &= "." & "".PadRight(DecimalPlaces, "0")
            End If
            If Me.IsNumeric Then
                If Me.FixedDecimal = True Then
                    MyBase.Text = Value.ToString(Formatter)
                Else
                    ' Without fixed decimals, larger numbers show fewer decimals: 123.456 shows
                    ' 123, 12.345 shows 12.3, 1.2345 shows 1.23, and 0.12345 shows 0.123. Negative
                    ' values fall into the three-decimal case.
                    Dim roundnum As Integer = 0
                    If Value >= 100 Then
                        roundnum = 0
                    ElseIf Value >= 10 Then
                        roundnum = 1
                    ElseIf Value >= 1 Then
                        roundnum = 2
                    Else
                        roundnum = 3
                    End If
                    MyBase.Text = Math.Round(Value, roundnum)
                End If

            Else
                MyBase.Text = Value.ToString(Formatter)
            End If
            ' Format strings here produce a period, which is swapped for a comma to match what
            ' KeyDown lets the user type.
            If CommaAsDecimal = True Then
                MyBase.Text = MyBase.Text.Replace(".", ",")
            End If
            ' As in Refresh, TextChanged read the text written back rounded; the value stays the
            ' one entered.
            m_Value = ExpectedValue

        End If
    End Sub

    ''' <summary>
    ''' Mono repaints a control whose window is enabled or disabled (as a modal dialog does to
    ''' the others) through Refresh; that repaint leaves the text as it is, as on Windows.
    ''' </summary>
    Private bEnabledChanging As Boolean = False

    ''' <summary>
    ''' The flag is raised only for the duration of the base call, so any Refresh triggered by the
    ''' enable change skips the text rewrite.
    ''' </summary>
    Protected Overrides Sub OnEnabledChanged(ByVal e As System.EventArgs)
        bEnabledChanging = True
        MyBase.OnEnabledChanged(e)
        bEnabledChanging = False
    End Sub

    ''' <summary>
    ''' Rewrites the text from Value using the same formatting rules as Validating, then repaints.
    ''' Without fixed decimals it also puts the full value in a tooltip. That call is late-bound on
    ''' the form, and any failure is ignored.
    ''' </summary>
    Public Overrides Sub Refresh()
        If bEnabledChanging Then
            MyBase.Refresh()
            Exit Sub
        End If
        Dim Formatter As String = "#0"

        If Me.FixedDecimal = True Then
            If DecimalPlaces > 0 Then
                Formatter &= "." & "".PadRight(DecimalPlaces, "0")
            End If
        Else
            ' Same magnitude bands as Validating, but expressed as format strings instead of
            ' Math.Round.
            If Value >= 100 Then
                Formatter = "#0"
            ElseIf Value >= 10 Then
                Formatter = "#0.0"
            ElseIf Value >= 1 Then
                Formatter = "#0.00"
            Else
                Formatter = "#0.000"
            End If
            Try
                Dim OwnerForm As Object = Me.FindForm()
                OwnerForm.SetToolTip(Me, Me.Value.ToString)
            Catch ex As Exception

            End Try

        End If
        ' Writing the text raises TextChanged, which reads the rounded text back into m_Value;
        ' the value is kept as it was, so the box shows it rounded but holds it whole.
        Dim KeptValue As Double = m_Value
        MyBase.Text = Value.ToString(Formatter)
        If CommaAsDecimal = True Then
            MyBase.Text = MyBase.Text.Replace(".", ",")
        End If
        m_Value = KeptValue

        MyBase.Refresh()


    End Sub

    ''' <summary>
    ''' Records the value on entry so Validating can revert to it. It also repeats the culture
    ''' check, so comma mode is set before any typing.
    ''' </summary>
    Private Sub imsTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        m_PreviousValue = m_Value                'Remember previous cell value
        If ErrForm Is Nothing Then
            ErrForm = Me.FindForm
        End If
        If System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator = "," Then
            Me.CommaAsDecimal = True
        End If
    End Sub

    ''' <summary>
    ''' A read-only box keeps its focus flag. Its next click therefore does not select all the text.
    ''' </summary>
    Private Sub imsTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.LostFocus
        If Me.ReadOnly Then Exit Sub
        m_CurrentlyInFocus = False  'Reinforce that once an object has lost its focus, it is no longer in focus
    End Sub

    Private Sub imsTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Each 200 ms tick toggles the background between OrangeRed and white. Once FlashSecs seconds
    ''' have passed, it ends white and takes the focus. A box that is read-only or disabled stops
    ''' flashing at once and keeps its current background.
    ''' </summary>
    Private Sub tmrFlash_Tick(sender As Object, e As EventArgs) Handles tmrFlash.Tick
        If Me.ReadOnly Or Not (Me.Enabled) Then
            tmrFlash.Stop()
            m_Flashing = False
            Exit Sub
        End If

        If BackColor = Color.OrangeRed Then
            BackColor = Color.White
        Else
            BackColor = Color.OrangeRed
        End If

        ' Counts in the same 200 ms step as the timer interval. With FlashSecs 5, the flash ends
        ' on the 25th tick.
        m_FlashDur += 200
        If (m_FlashDur >= (m_FlashSecs * 1000)) Then
            tmrFlash.Stop()
            BackColor = Color.White
            m_Flashing = False
            Me.Focus()
        End If
    End Sub

End Class
