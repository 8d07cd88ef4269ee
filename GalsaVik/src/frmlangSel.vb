''' <summary>
''' Runs the setup dialog where the user picks a display language, a unit system with its flow,
''' temperature, flux and pressure units, an operator name, a licensee and a currency. Hovering a
''' language label previews hard-coded captions. Clicking a label sets the shared LangSelected and
''' the mouseh flag, which stops further previews, and applies captions looked up through gLanguage.
''' Load reads the stored settings from gSysdata and fills the controls. Continue writes them back,
''' saves them, updates several globals, refreshes gMainForm and hides the form with an OK result.
''' Dragging the form's own surface with the left button moves the window.
''' </summary>
Public Class frmlangSel
    ''' <summary>
    ''' False until any language label is clicked. After that, every *Mousehover method returns at
    ''' once, so the clicked language's captions stay. No shown code sets it back to False.
    ''' </summary>
    Dim mouseh As Boolean
#Region "'Declarations'"
    ''='Labels Part Variables'
    Dim RevAppProdVersion() As String = Application.ProductVersion.Split(".")
    ''' <summary>
    ''' Keeps major.minor, for example "3.2". Index 1 requires ProductVersion to contain at least
    ''' one dot.
    ''' </summary>
    Dim RevAppProdVersionfinal As String = RevAppProdVersion(0) & "." & RevAppProdVersion(1)
#End Region

#Region "Dialogue Moving"
    ''' <summary>
    ''' Holds the negated client coordinates of the left-button press. MouseMove adds it to the
    ''' screen cursor position.
    ''' </summary>
    Private mouseOffset As Point
    ''' <summary>
    ''' True from a left press on the form surface until the left button is released. MouseMove
    ''' moves the form only while it is set.
    ''' </summary>
    Private isMouseDown As Boolean = False
#End Region
    ''' <summary>
    ''' Hides all seven language marker pictures and then shows the given one, so exactly one marker
    ''' is left visible. pb is passed ByRef but never reassigned.
    ''' </summary>
    Public Sub ShowSelectedPb(ByRef pb As PictureBox)
        pbEnglish.Visible = False
        pbSpanish.Visible = False
        pbPortugese.Visible = False
        pbChinese.Visible = False
        pbJapanese.Visible = False
        pbArabic.Visible = False
        pbFrench.Visible = False
        pb.Visible = True
    End Sub


    ''' <summary>
    ''' Clears the four unit combos before filling them, so repeated calls do not duplicate entries.
    ''' The items are clsUnits objects taken from the ImsdData lists. Load resets each list's
    ''' FilteredOn before calling this.
    ''' </summary>
    Public Sub LoadUnits()

        cmbFlow.Items.Clear()
        cmbTemperature.Items.Clear()
        cmbPermeateFlux.Items.Clear()
        cmbPressure.Items.Clear()

        For Each flowUnit As ImsdDatabase.clsUnits In ImsdData.FlowUnitsList
            cmbFlow.Items.Add(flowUnit)
        Next
        For Each tempUnit As ImsdDatabase.clsUnits In ImsdData.TempUnitsList
            cmbTemperature.Items.Add(tempUnit)
        Next
        For Each fluxUnit As ImsdDatabase.clsUnits In ImsdData.FluxUnitsList
            cmbPermeateFlux.Items.Add(fluxUnit)
        Next
        For Each pressureUnit As ImsdDatabase.clsUnits In ImsdData.PressureUnitsList
            cmbPressure.Items.Add(pressureUnit)
        Next

    End Sub


    ''' <summary>
    ''' Exits while cmbFlow is still empty, which is the case before Load has run LoadUnits. Acts
    ''' only when this button becomes checked; the button being unchecked raises its own event,
    ''' which falls through.
    ''' </summary>
    Private Sub rbAmerican_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbAmerican.CheckedChanged
        If cmbFlow.Items.Count <= 0 Then
            Exit Sub
        End If
        If rbAmerican.Checked Then
            AmericanChecked()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the flow list with three plain strings instead of clsUnits objects. It presets
    ''' metric units and disables the other three combos, so only flow stays selectable.
    ''' </summary>
    Public Sub MetricChecked()
        cmbFlow.Items.Clear()
        cmbFlow.Items.AddRange({"m3/h", "m3/d", "mld"})
        cmbFlow.Text = "m3/h"
        cmbPermeateFlux.Text = "lmh"
        cmbTemperature.Text = "°C"
        cmbPressure.Text = "bar"
        cmbTemperature.Enabled = False
        cmbPermeateFlux.Enabled = False
        cmbPressure.Enabled = False
    End Sub

    ''' <summary>
    ''' Same shape as MetricChecked, but with four American flow strings and American presets for
    ''' the locked combos.
    ''' </summary>
    Public Sub AmericanChecked()
        cmbFlow.Items.Clear()
        cmbFlow.Items.AddRange({"gpm", "gpd", "migd", "mgd"})
        cmbFlow.Text = "gpm"
        cmbPressure.Text = "psi"
        cmbPermeateFlux.Text = "gfd"
        cmbTemperature.Text = "°F"
        cmbTemperature.Enabled = False
        cmbPermeateFlux.Enabled = False
        cmbPressure.Enabled = False
    End Sub
    ''' <summary>
    ''' Refills flow from FlowUnitsList and presets American values. Unlike the other two systems,
    ''' it enables the temperature, flux and pressure combos for free choice.
    ''' </summary>
    Public Sub CustomChecked()
        cmbFlow.Items.Clear()

        For Each flowUnit As ImsdDatabase.clsUnits In ImsdData.FlowUnitsList
            cmbFlow.Items.Add(flowUnit)
        Next
        cmbFlow.Text = "gpm"
        cmbPressure.Text = "psi"
        cmbPermeateFlux.Text = "gfd"
        cmbTemperature.Text = "°F"
        cmbTemperature.Enabled = True
        cmbPermeateFlux.Enabled = True
        cmbPressure.Enabled = True
    End Sub
    ''' <summary>
    ''' Same guard and pattern as the American handler. An empty cmbFlow means nothing is changed.
    ''' </summary>
    Private Sub rbMetric_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbMetric.CheckedChanged

        If cmbFlow.Items.Count <= 0 Then
            Exit Sub
        End If

        If rbMetric.Checked Then
            MetricChecked()
        End If

    End Sub

    ''' <summary>
    ''' Same guard and pattern, leading to CustomChecked.
    ''' </summary>
    Private Sub rbCustomUnit_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbCustomUnit.CheckedChanged
        If cmbFlow.Items.Count <= 0 Then
            Exit Sub
        End If
        If rbCustomUnit.Checked Then
            CustomChecked()
        End If

    End Sub

    ''' <summary>
    ''' Preview only. It sets fixed English captions directly instead of going through gLanguage,
    ''' and it does not change LangSelected. Continue therefore saves the last clicked or loaded
    ''' language, not the hovered one.
    ''' </summary>
    Public Sub EnglishMousehover()


        If mouseh = True Then
            Return

        End If

        lblSetupTitle.Text = "Setup"
        ' Builds the version text, for example "Version : 3.2." followed by ImsdData.GetVersion(),
        ' a space and indicateLevel.
        lblVer.Text = "Version : " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "Flow"
        lblTemperature.Text = "Temperature"
        lblPermeateFlux.Text = "Permeate Flux"
        lblPressure.Text = "Pressure"
        chkDoNotAsk.Text = "Do not ask again"
        btnContinue.Text = "Continue"

        gbDefaultsUnits.Text = "Default Units"
        rbAmerican.Text = "American"
        rbMetric.Text = "Metric"
        rbCustomUnit.Text = "Custom"
        gbDefaultsUnits.Text = "Default Units"
        lblOperator.Text = "Operator"

        gbSelectDefaultLanguage.Text = "Default Language"

        gbSelectCurrency.Text = "Select Currency"

        ShowSelectedPb(pbEnglish)
    End Sub

    ''' <summary>
    ''' Same preview as EnglishMousehover, with Spanish captions and the Spanish marker. The mouseh
    ''' guard stops it after any click.
    ''' </summary>
    Public Sub SpanishMouseHover()
        If mouseh = True Then
            Return

        End If
        lblSetupTitle.Text = "Configuración"
        lblVer.Text = "Versión: " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "caudal"
        lblTemperature.Text = "temperatura"
        lblPermeateFlux.Text = "flujo de permeado"
        lblPressure.Text = "presión"
        chkDoNotAsk.Text = "No volver a preguntar"
        btnContinue.Text = "continuar"
        gbDefaultsUnits.Text = "Por defecto la unidad"
        rbAmerican.Text = "americano"
        rbMetric.Text = "métrico"
        rbCustomUnit.Text = "costumbre"
        lblOperator.Text = "operador"
        gbSelectDefaultLanguage.Text = "Idioma por defecto"
        gbSelectCurrency.Text = "Seleccione la moneda"
        ShowSelectedPb(pbSpanish)
    End Sub
    ''' <summary>
    ''' Portuguese preview. It follows the same guard, captions and marker pattern as the other
    ''' previews.
    ''' </summary>
    Public Sub PortugeseMousehover()
        If mouseh = True Then
            Return

        End If

        lblSetupTitle.Text = "configuração"
        lblVer.Text = "Versão " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "Caudal"
        lblTemperature.Text = "temperatura"
        lblPermeateFlux.Text = "fluxo de permeado"
        lblPressure.Text = "pressão"
        chkDoNotAsk.Text = "Não perguntar novamente"
        btnContinue.Text = "continuar"
        gbDefaultsUnits.Text = "Unidade Padrão"
        rbAmerican.Text = "americano"
        rbMetric.Text = "métrico"
        rbCustomUnit.Text = "personalizado"
        lblOperator.Text = "operador"
        gbSelectDefaultLanguage.Text = "Idioma Padrão"
        gbSelectCurrency.Text = "Selecione a moeda"
        ShowSelectedPb(pbPortugese)
    End Sub
    ''' <summary>
    ''' Arabic preview. It follows the same guard, captions and marker pattern.
    ''' </summary>
    Public Sub ArabicMousehover()

        If mouseh = True Then
            Return

        End If
        lblSetupTitle.Text = "الإعداد"
        lblVer.Text = "الإصدار: " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "تدفق"
        lblTemperature.Text = "درجة الحرارة"
        lblPermeateFlux.Text = "تتخلل الجريان"
        lblPressure.Text = "الضغط"
        chkDoNotAsk.Text = "لا تسأل مرة أخرى"
        btnContinue.Text = "مواصلة"
        gbDefaultsUnits.Text = "وحدات الافتراضي"
        rbAmerican.Text = "الأميركي"
        rbMetric.Text = "متري "
        rbCustomUnit.Text = "عرف"
        lblOperator.Text = "عامل"
        gbSelectDefaultLanguage.Text = "اللغة الافتراضية"
        gbSelectCurrency.Text = "حدد العملة"
        ShowSelectedPb(pbArabic)
    End Sub
    ''' <summary>
    ''' French preview. It follows the same guard, captions and marker pattern.
    ''' </summary>
    Public Sub FrenchMousehover()
        If mouseh = True Then
            Return

        End If
        lblSetupTitle.Text = "Configuration"
        lblVer.Text = "Version : " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "Débit"
        lblTemperature.Text = "Température"
        lblPermeateFlux.Text = "Flux perméat"
        lblPressure.Text = "Pression"
        chkDoNotAsk.Text = "Ne pas demander à nouveau"
        btnContinue.Text = "Continuer"
        gbDefaultsUnits.Text = "unité par défaut"
        rbAmerican.Text = "Américain"
        rbMetric.Text = "Métrique"
        rbCustomUnit.Text = "coutume"
        lblOperator.Text = "Opérateur"
        gbSelectDefaultLanguage.Text = "Langue par défaut"
        gbSelectCurrency.Text = "Choisissez la monnaie"
        ShowSelectedPb(pbFrench)
    End Sub
    ''' <summary>
    ''' Japanese preview. It follows the same guard, captions and marker pattern.
    ''' </summary>
    Public Sub JapaneseMousehover()
        If mouseh = True Then
            Return

        End If
        lblSetupTitle.Text = "設定"
        lblVer.Text = "バージョン： " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "流量"
        lblTemperature.Text = "温度"
        lblPermeateFlux.Text = "透過水Flux"
        lblPressure.Text = "圧力"
        chkDoNotAsk.Text = "今後この質問を表示しない"
        btnContinue.Text = "続ける"
        gbDefaultsUnits.Text = "デフォルトの単位"
        rbAmerican.Text = "アメリカン"
        rbMetric.Text = "メトリック"
        rbCustomUnit.Text = "カスタム"
        lblOperator.Text = "演算子"
        gbSelectDefaultLanguage.Text = "デフォルトの言語"
        gbSelectCurrency.Text = "通貨を選択"
        ShowSelectedPb(pbJapanese)
    End Sub

    ''' <summary>
    ''' Chinese preview. It follows the same guard, captions and marker pattern.
    ''' </summary>
    Public Sub ChineseMousehover()
        If mouseh = True Then
            Return

        End If
        lblSetupTitle.Text = "设置"
        lblVer.Text = "版本: " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = "流量"
        lblTemperature.Text = "温度"
        lblPermeateFlux.Text = "产水通量"
        lblPressure.Text = "压力"
        chkDoNotAsk.Text = "不要再问"
        btnContinue.Text = "继续"
        gbDefaultsUnits.Text = "默认单位"
        rbAmerican.Text = "美制"
        rbMetric.Text = "标准"
        rbCustomUnit.Text = "习俗"
        lblOperator.Text = "设计者"
        gbSelectDefaultLanguage.Text = "默认语言"
        gbSelectCurrency.Text = "选择货币"
        ShowSelectedPb(pbChinese)
    End Sub

    ''' <summary>
    ''' Each hover handler forwards to its preview method. The preview is ignored once any language
    ''' has been clicked.
    ''' </summary>
    Private Sub lblEnglish_MouseHover(sender As Object, e As System.EventArgs) Handles lblEnglish.MouseHover
        EnglishMousehover()

    End Sub
    Private Sub lblSpanish_MouseHover(sender As Object, e As System.EventArgs) Handles lblSpanish.MouseHover
        SpanishMouseHover()


    End Sub
    Private Sub lblPortugese_MouseHover(sender As Object, e As System.EventArgs) Handles lblPortugese.MouseHover
        PortugeseMousehover()

    End Sub
    Private Sub lblChinese_MouseHover(sender As Object, e As System.EventArgs) Handles lblChinese.MouseHover
        ChineseMousehover()

    End Sub
    Private Sub lblJapanese_MouseHover(sender As Object, e As System.EventArgs) Handles lblJapanese.MouseHover
        JapaneseMousehover()

    End Sub
    Private Sub lblArabic_MouseHover(sender As Object, e As System.EventArgs) Handles lblArabic.MouseHover
        ArabicMousehover()

    End Sub
    Private Sub lblFrench_MouseHover(sender As Object, e As System.EventArgs) Handles lblFrench.MouseHover
        FrenchMousehover()

    End Sub
    ''' <summary>
    ''' Setting mouseh first stops later hovers from overwriting the captions. LangSelected is
    ''' shared state: it is the key for gLanguage lookups, and Continue persists it. The string must
    ''' match SetLanguage's lowercase cases, so "English" becomes "english".
    ''' </summary>
    Private Sub lblEnglish_Click(sender As Object, e As System.EventArgs) Handles lblEnglish.Click
        mouseh = True
        LangSelected = "English"
        SetLanguage(LangSelected)
    End Sub
    Private Sub lblSpanish_Click(sender As Object, e As System.EventArgs) Handles lblSpanish.Click
        mouseh = True
        LangSelected = "Spanish"
        SetLanguage(LangSelected)
    End Sub
    Private Sub lblPortugese_Click(sender As Object, e As System.EventArgs) Handles lblPortugese.Click
        mouseh = True
        ' Spelled "Portugese" so that its lowercase form matches the "portugese" case in
        ' SetLanguage.
        LangSelected = "Portugese"
        SetLanguage(LangSelected)
    End Sub
    Private Sub lblChinese_Click(sender As Object, e As System.EventArgs) Handles lblChinese.Click
        mouseh = True
        LangSelected = "Chinese"
        SetLanguage(LangSelected)
    End Sub
    Private Sub lblJapanese_Click(sender As Object, e As System.EventArgs) Handles lblJapanese.Click
        mouseh = True
        LangSelected = "Japanese"
        SetLanguage(LangSelected)
    End Sub
    Private Sub lblArabic_Click(sender As Object, e As System.EventArgs) Handles lblArabic.Click
        mouseh = True
        LangSelected = "Arabic"
        SetLanguage(LangSelected)
    End Sub
    Private Sub lblFrench_Click(sender As Object, e As System.EventArgs) Handles lblFrench.Click
        mouseh = True
        LangSelected = "French"
        SetLanguage(LangSelected)
    End Sub
    Private Sub frmlangSel_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' The offset is the negated click point. MouseMove adds it to the screen cursor
            ' position to place the form. Only presses on the form's own surface start a drag, not
            ' presses on its child controls.
            Dim x = -e.X
            Dim y = -e.Y
            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If
    End Sub

    ''' <summary>
    ''' MousePosition is in screen coordinates. Adding the negated press point keeps the grabbed
    ''' spot under the cursor. Example: a press at (40, 10) with the cursor at (500, 300) sets
    ''' Location to (460, 290).
    ''' </summary>
    Private Sub frmlangSel_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If (isMouseDown) Then
            Dim mousePos = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    ''' <summary>
    ''' Only a left release ends the drag, matching MouseDown, which only starts a drag on a left
    ''' press.
    ''' </summary>
    Private Sub frmlangSel_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
    ''' <summary>
    ''' The order matters. The unit lists are filled before any radio button is checked, so the
    ''' CheckedChanged guards let the handlers run. The unit-system presets are applied before the
    ''' stored units override them. SetLanguage runs last, so its captions replace any earlier text.
    ''' </summary>
    Private Sub frmlangSel_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Gives an initial version caption using the "Version :" key. SetLanguage later overwrites
        ' it.
        lblVer.Text = gLanguage.GetValue(LangSelected, "Version :") & " " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel

        ' Resets each list's FilteredOn to NONE before LoadUnits enumerates the four lists.
        ImsdData.FlowUnitsList.FilteredOn = ImsdDatabase.ImsdUnitTypes.NONE
        ImsdData.TempUnitsList.FilteredOn = ImsdDatabase.ImsdUnitTypes.NONE
        ImsdData.FluxUnitsList.FilteredOn = ImsdDatabase.ImsdUnitTypes.NONE
        ImsdData.PressureUnitsList.FilteredOn = ImsdDatabase.ImsdUnitTypes.NONE
        LoadUnits()
        ' A fixed default operator name. It is kept only when OPERATOR_NAME is stored empty.
        tbOperator.Text = "John"
        ' A gLevel of 3 or more hides the licensee label and box; anything below shows them. For
        ' example, 3 hides them and 2 shows them.
        If Not gLevel < 3 Then
            lblLicensedTo.Visible = False
            tbLicensedTo.Visible = False
        Else
            lblLicensedTo.Visible = True
            tbLicensedTo.Visible = True
        End If
        ' The stored value is the string "True" or "False", as written by Continue, with "False"
        ' used when nothing is stored. It is converted to Boolean implicitly.
        chkDoNotAsk.Checked = gSysdata.GetData("SHOW_SETUP", CStr(False))

        ' "1" selects American, "2" Metric and "3" Custom; an empty or any other value falls back
        ' to Metric. The explicit call makes sure the presets apply even when the button was
        ' already checked, because setting Checked to the same value raises no CheckedChanged.
        If gSysdata.GetData("DEFAULT_UNITS", "") = "1" Then
            rbAmerican.Checked = True
            AmericanChecked()
        ElseIf gSysdata.GetData("DEFAULT_UNITS", "") = "2" Then
            rbMetric.Checked = True
            MetricChecked()
        ElseIf gSysdata.GetData("DEFAULT_UNITS", "") = "3" Then
            rbCustomUnit.Checked = True
            CustomChecked()

        Else
            rbMetric.Checked = True
            MetricChecked()
        End If
        ' Stored units override the system presets. An empty key falls back to the metric default
        ' even under American; for example, American with no stored flow shows m3/h.
        If gSysdata.GetData("FLOW_UNITS", "") <> "" Then
            cmbFlow.Text = gSysdata.GetData("FLOW_UNITS", "")
        Else
            cmbFlow.Text = "m3/h"
        End If
        If gSysdata.GetData("PRESSURE_UNITS", "") <> "" Then
            cmbPressure.Text = gSysdata.GetData("PRESSURE_UNITS", "")
        Else
            cmbPressure.Text = "bar"
        End If
        If gSysdata.GetData("FLUX_UNITS", "") <> "" Then
            cmbPermeateFlux.Text = gSysdata.GetData("FLUX_UNITS", "")
        Else
            cmbPermeateFlux.Text = "lmh"
        End If
        If gSysdata.GetData("TEMPERATURE_UNITS", "") <> "" Then
            cmbTemperature.Text = gSysdata.GetData("TEMPERATURE_UNITS", "")
        Else
            cmbTemperature.Text = "°C"
        End If
        If gSysdata.GetData("OPERATOR_NAME", "") <> "" Then
            tbOperator.Text = gSysdata.GetData("OPERATOR_NAME", "")
        End If
        If gSysdata.GetData("LICENSED_TO", "") <> "" Then
            tbLicensedTo.Text = gSysdata.GetData("LICENSED_TO", "")
        End If
        ' Uses the current SelectedCurrency global when no currency is stored.
        cmbSelectCurrency.Text = gSysdata.GetData("SELECTED_CURRENCY", SelectedCurrency)

        ' Applies gLanguage captions for the stored or current language, replacing the texts set
        ' above.
        SetLanguage(LangSelected)

        ' Puts the keyboard focus in the operator name box.
        tbOperator.Select()

    End Sub

    ''' <summary>
    ''' Looks up each caption with an English key through gLanguage. The version line uses
    ''' LangSelected rather than blang; both callers pass LangSelected. A name with no matching case
    ''' leaves the marker pictures unchanged.
    ''' </summary>
    Public Sub SetLanguage(ByVal blang As String)

        lblSetupTitle.Text = gLanguage.GetValue(blang, "Setup")
        ' Uses the "Version" key plus " : ", which differs from the "Version :" key used in Load.
        ' Because SetLanguage runs last, this format is the one shown.
        lblVer.Text = gLanguage.GetValue(LangSelected, "Version") & " : " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel
        lblFlow.Text = gLanguage.GetValue(blang, "Flow")
        lblTemperature.Text = gLanguage.GetValue(blang, "Temperature")
        lblPermeateFlux.Text = gLanguage.GetValue(blang, "Permeate Flux")
        lblPressure.Text = gLanguage.GetValue(blang, "Pressure")
        chkDoNotAsk.Text = gLanguage.GetValue(blang, "Do not ask again")
        btnContinue.Text = gLanguage.GetValue(blang, "Continue")
        gbDefaultsUnits.Text = gLanguage.GetValue(blang, "Default Units")
        rbAmerican.Text = gLanguage.GetValue(blang, "American")
        rbMetric.Text = gLanguage.GetValue(blang, "Metric")
        rbCustomUnit.Text = gLanguage.GetValue(blang, "Custom")

        lblOperator.Text = gLanguage.GetValue(blang, "Operator")
        gbSelectDefaultLanguage.Text = gLanguage.GetValue(blang, "Default Language")
        gbSelectCurrency.Text = gLanguage.GetValue(blang, "Select Currency")
        ' The comparison is case-insensitive through ToLower, so "Chinese" and "chinese" both
        ' select the Chinese marker.
        Select Case blang.ToLower
            Case "english"
                ShowSelectedPb(pbEnglish)
            Case "spanish"
                ShowSelectedPb(pbSpanish)
            Case "portugese"
                ShowSelectedPb(pbPortugese)
            Case "chinese"
                ShowSelectedPb(pbChinese)
            Case "japanese"
                ShowSelectedPb(pbJapanese)
            Case "arabic"
                ShowSelectedPb(pbArabic)
            Case "french"
                ShowSelectedPb(pbFrench)
        End Select
    End Sub

    ''' <summary>
    ''' Persists every setting and then updates the session globals. The checkbox is stored inverted
    ''' into nothing: checked writes "True", unchecked writes "False", and Load reads the same
    ''' string back.
    ''' </summary>
    Private Sub btnContinue_Click(sender As System.Object, e As System.EventArgs) Handles btnContinue.Click

        If Not chkDoNotAsk.Checked Then
            gSysdata.SetData("SHOW_SETUP", CStr(False))
        Else
            gSysdata.SetData("SHOW_SETUP", CStr(True))
        End If

        ' When no radio button is checked, DEFAULT_UNITS is left unwritten and its earlier value
        ' survives.
        If rbAmerican.Checked Then
            gSysdata.SetData("DEFAULT_UNITS", "1")
        ElseIf rbMetric.Checked Then
            gSysdata.SetData("DEFAULT_UNITS", "2")
        ElseIf rbCustomUnit.Checked Then
            gSysdata.SetData("DEFAULT_UNITS", "3")
        End If

        gSysdata.SetData("DEFAULT_LANGUAGE", LangSelected)

        ' Derives the language number from the same LangSelected string that was just saved.
        gLangNumber = gLanguage.GetLanguageNumber(LangSelected)

        SelectedCurrency = cmbSelectCurrency.Text

        gSysdata.SetData("SELECTED_CURRENCY", SelectedCurrency)
        gSysdata.SetData("PRESSURE_UNITS", cmbPressure.Text)
        gSysdata.SetData("FLOW_UNITS", cmbFlow.Text)
        gSysdata.SetData("TEMPERATURE_UNITS", cmbTemperature.Text)
        gSysdata.SetData("FLUX_UNITS", cmbPermeateFlux.Text)
        gSysdata.SetData("OPERATOR_NAME", tbOperator.Text)
        gSysdata.SetData("LICENSED_TO", tbLicensedTo.Text)
        ' Writes everything set above in one save. The globals below affect only the running
        ' session.
        gSysdata.Save("")
        txtOperator = tbOperator.Text
        LicenseeName = tbLicensedTo.Text
        ' Takes the first three characters as the currency code, for example "EUR Euro" gives
        ' "EUR". The text must be at least three characters long, or Substring throws.
        SelectedCurrencyCode = cmbSelectCurrency.Text.Substring(0, 3)
        ' The main form may not exist yet when this dialog is shown first, so its refresh is
        ' skipped in that case.
        If gMainForm IsNot Nothing Then
            gMainForm.SetLanguage()
        End If

        ' A ShowDialog caller receives OK. Hide rather than Close leaves the form instance and its
        ' control values available.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

End Class
