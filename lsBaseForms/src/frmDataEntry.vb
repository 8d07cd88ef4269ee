' Runs a base data-entry dialog that copies one DataRow into lsTextBox controls and back, checks
' the input, and closes or keeps going. LoadDataFields and SaveDataFields walk the control tree,
' recursing through container controls, and match each lsTextBox to a column by its FieldName. The
' Save, Cancel and Add More buttons lead to SaveEntry, CancelEntry and AddMore. These all set the
' continue flag, and the first two run the overridable CheckEnteredData first. DataSource must be
' set before the fields are loaded or saved.
Imports lsBasemod
Imports lsBaseControls
Public Class frmDataEntry

    Dim m_EntryMode As EntryModes
    ''' <summary>
    ''' Set to True by AddMore and to False by SaveEntry and CancelEntry, then read through
    ''' ContinueEntry once the dialog is hidden.
    ''' </summary>
    Dim m_Continue As Boolean
    ''' <summary>
    ''' Defaults to FromList, so unless a caller changes it, Save and Add More close the dialog with
    ''' OK instead of calling the After hooks.
    ''' </summary>
    Dim m_CallingFrom As CallingModes = CallingModes.FromList
    ''' <summary>
    ''' The one row that both the load and save walks read from and write to.
    ''' </summary>
    Protected m_RowData As DataRow


    Public Property Entry_Mode() As EntryModes
        Get
            Return m_EntryMode
        End Get
        Set(ByVal Value As EntryModes)
            m_EntryMode = Value
            ' Only Add mode shows cmdSave here; no other mode hides it in this class.
            If m_EntryMode = EntryModes.Add Then
                Me.cmdSave.Show()
                Dim Xsp As Integer = Me.cmdCancel.Left - (Me.cmdSave.Left + Me.cmdSave.Width)
            End If
        End Set
    End Property
    Public Property CallingFrom() As CallingModes
        Get
            CallingFrom = m_CallingFrom
        End Get
        Set(ByVal Value As CallingModes)
            m_CallingFrom = Value
        End Set
    End Property

    Public ReadOnly Property ContinueEntry() As Boolean
        Get
            Return m_Continue
        End Get
    End Property

    ''' <summary>
    ''' The base version accepts any input. An override returns False and puts its text in the ByRef
    ''' argument, and AddMore and SaveEntry then show that text as a critical message box.
    ''' </summary>
    Public Overridable Function CheckEnteredData(ByRef m_ErrorMessage As String) As Boolean
        Return True

    End Function

    ''' <summary>
    ''' Works like SaveEntry, except it sets the continue flag to True so the caller can tell that
    ''' another entry is wanted.
    ''' </summary>
    Public Overridable Function AddMore() As Boolean
        Dim m_Error As String = ""
        If CheckEnteredData(m_Error) = False Then
            MsgBox(m_Error, MsgBoxStyle.Critical)
            Return False
        End If
        m_Continue = True

        ' When opened from a list, the dialog hides with OK so the caller can read ContinueEntry.
        ' Otherwise it stays open and AfterAddMore runs instead.
        If m_CallingFrom = CallingModes.FromList Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Hide()
        Else
            AfterAddMore()
        End If

        Return True
    End Function
    Public Overridable Sub AfterAddMore()

    End Sub
    Public Overridable Sub AfterSaveEntry()

    End Sub

    Public Overridable Function SaveEntry() As Boolean
        Dim m_Error As String = ""
        If CheckEnteredData(m_Error) = False Then
            MsgBox(m_Error, MsgBoxStyle.Critical)
            Return False
        End If
        ' If the check failed, the flag keeps its earlier value, because the return comes before
        ' this line.
        m_Continue = False
        If m_CallingFrom = CallingModes.FromList Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Hide()
        Else
            AfterSaveEntry()
        End If
        Return True
    End Function

    ''' <summary>
    ''' Always returns False and always hides the dialog with Cancel, whatever CallingFrom is.
    ''' </summary>
    Public Overridable Function CancelEntry() As Boolean
        m_Continue = False
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
        Return False
    End Function

    Private Sub cmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveEntry()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        CancelEntry()
    End Sub

    Public Property DataSource() As DataRow
        Get
            Return m_RowData
        End Get
        Set(ByVal Value As DataRow)
            m_RowData = Value

        End Set
    End Property


    Private Sub cmdAddmore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddmore.Click
        AddMore()
    End Sub

    ' Description : This is done as a temporary solution for sending TAB character
    ' to the currently focused control
    Private Sub frmDataEntry_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown
        ' Enter is only turned into TAB while some control has focus.
        If Not Me.ActiveControl Is Nothing Then
            If e.KeyCode = Keys.Enter Then
                System.Windows.Forms.SendKeys.Send("{TAB}")
            End If
        End If
    End Sub



    ''' <summary>
    ''' Each top-level control that fails to load is skipped silently, and the loop moves on to the
    ''' next one.
    ''' </summary>
    Public Sub LoadDataFields()
        Try
            For Each CT As Control In Me.Controls
                Try
                    ' A control with children is only recursed into and is never checked as a text
                    ' box itself.
                    If CT.HasChildren Then
                        ChildControlsLoadDataFields(CT)
                    Else
                        If TypeOf CT Is lsBaseControls.lsTextBox Then
                            Dim TX As lsBaseControls.lsTextBox = CType(CT, lsBaseControls.lsTextBox)
                            ' Blank or all-space field names, such as "  ", trim to empty and are
                            ' not bound.
                            If TX.FieldName.Trim <> "" Then

                                TX.SetDataSourceRow(m_RowData)
                                TX.LoadFromSource()
                            End If

                        End If

                    End If
                Catch ex As Exception

                End Try
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the same rules as LoadDataFields to one container and recurses through nested
    ''' containers.
    ''' </summary>
    Public Sub ChildControlsLoadDataFields(ByRef parControl As Control)
        Try

            For Each CT As Control In parControl.Controls
                Try
                    If CT.HasChildren Then

                        ChildControlsLoadDataFields(CT)
                    Else

                        If TypeOf CT Is lsBaseControls.lsTextBox Then
                            Dim TX As lsBaseControls.lsTextBox = CType(CT, lsBaseControls.lsTextBox)
                            If TX.FieldName.Trim <> "" Then

                                TX.SetDataSourceRow(m_RowData)
                                TX.LoadFromSource()
                            End If

                        End If

                    End If
                Catch ex As Exception

                End Try

            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores trimmed text, so " 42 " is saved as "42". There is no Try here, so an unknown
    ''' FieldName or an unset row raises to the caller.
    ''' </summary>
    Public Sub SaveDataFields()
        For Each CT As Control In Me.Controls
            If CT.HasChildren Then

                ChildControlsSaveDataFields(CT)
            Else
                If TypeOf CT Is lsBaseControls.lsTextBox Then
                    Dim TX As lsBaseControls.lsTextBox = CType(CT, lsBaseControls.lsTextBox)
                    If TX.FieldName.Trim <> "" Then
                        m_RowData(TX.FieldName) = TX.Text.Trim()
                    End If

                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Recursive partner of SaveDataFields for nested containers, with the same trimming and the
    ''' same way of raising errors.
    ''' </summary>
    Public Sub ChildControlsSaveDataFields(ByRef parControl As Control)
        For Each CT As Control In parControl.Controls
            If CT.HasChildren Then

                ChildControlsSaveDataFields(CT)
            Else

                If TypeOf CT Is lsBaseControls.lsTextBox Then
                    Dim TX As lsBaseControls.lsTextBox = CType(CT, lsBaseControls.lsTextBox)
                    If TX.FieldName.Trim <> "" Then
                        m_RowData(TX.FieldName) = TX.Text.Trim()
                    End If


                End If

            End If

        Next
    End Sub

End Class
