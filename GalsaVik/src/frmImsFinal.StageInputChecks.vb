' Validates the element and vessel inputs for each stage of two passes before the form goes on,
' returning True when a stage is complete. Each check reads three text boxes for its stage in a
' fixed order: element type must not be blank, and elements per vessel and vessel count must not
' be blank and must read as nonzero through Val. The check for stage N of a pass first runs the
' checks of that pass's earlier stages, so one call validates stages 1 to N and stops at the first
' failure. A failure shows a message and focuses the offending box. Pass 1 has checks for six
' stages, pass 2 for five, and any exception becomes False.
Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "Function"

    ''' <summary>
    ''' Base case for pass 1, which every later pass 1 check starts from. The three boxes are tested
    ''' in order and the method returns at the first failing one, so a call shows at most one
    ''' message.
    ''' </summary>
    Private Function CheckPass1Stage1() As Boolean
        Try
            ' Trim makes a box holding only spaces count as empty; this box is tested only for
            ' blank text, not for what it contains.
            If Trim(tbEleTypeStg1Pass1.Text) = "" Then
                ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                tbEleTypeStg1Pass1.Focus()
                Return False
            End If
            ' Val reads the leading number of the text and gives 0 when there is none, so "abc"
            ' and "0" both fail here, "4 elements" reads as 4 and passes, and nonzero values such
            ' as "-1" or "0.5" also pass. A blank box already gives Val 0, so both sides of Or
            ' lead to the same message.
            If Trim(tbElementpVesselsPass1Stg1.Text) = "" Or Val(tbElementpVesselsPass1Stg1.Text) = 0 Then
                ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                tbElementpVesselsPass1Stg1.Focus()
                Return False
            End If
            ' Same rule as the elements box; this message names the stage while the elements
            ' message does not, so for that box only the focus shows which stage was wrong.
            If Trim(tbVesselsPass1Stg1.Text) = "" Or Val(tbVesselsPass1Stg1.Text) = 0 Then
                ShowErrorMessage("Enter Vessel for stage 1.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                tbVesselsPass1Stg1.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            ' An exception here, including one from the message or the language lookup, is
            ' returned as a plain False, indistinguishable to the caller from a failed input.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Stage 1 of pass 1 must pass before any stage 2 box is read; its own message and focus stand
    ''' when it fails.
    ''' </summary>
    Private Function CheckPass1Stage2() As Boolean
        Try
            If CheckPass1Stage1() Then
                If Trim(tbEleTypeStg2Pass1.Text) = "" Then
                    ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                    tbEleTypeStg2Pass1.Focus()
                    Return False
                End If
                If Trim(tbElementpVesselsPass1Stg2.Text) = "" Or Val(tbElementpVesselsPass1Stg2.Text) = 0 Then
                    ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                    tbElementpVesselsPass1Stg2.Focus()
                    Return False
                End If
                If Trim(tbVesselsPass1Stg2.Text) = "" Or Val(tbVesselsPass1Stg2.Text) = 0 Then
                    ShowErrorMessage("Enter Vessel for stage 2.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                    tbVesselsPass1Stg2.Focus()
                    Return False
                End If
            Else
                ' Reached only when stage 1 failed, which has already shown its message, so
                ' nothing more is shown here.
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs stage 1, then stage 2, which runs stage 1 again inside itself. The checks only read
    ''' boxes and act only on failure, so a stage that passes twice has no visible effect, and a
    ''' failing stage stops at its first call.
    ''' </summary>
    Private Function CheckPass1Stage3() As Boolean
        Try
            If CheckPass1Stage1() Then
                ' Example: if the stage 2 vessel box holds "abc", stage 1 passes, CheckPass1Stage2
                ' rechecks stage 1, gets Val("abc") = 0, shows "Enter Vessel for stage 2.",
                ' focuses tbVesselsPass1Stg2 and returns False, so this goes to Else and the stage
                ' 3 boxes are never read.
                If CheckPass1Stage2() Then
                    If Trim(tbEleTypeStg3Pass1.Text) = "" Then
                        ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbEleTypeStg3Pass1.Focus()
                        Return False
                    End If
                    If Trim(tbElementpVesselsPass1Stg3.Text) = "" Or Val(tbElementpVesselsPass1Stg3.Text) = 0 Then
                        ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbElementpVesselsPass1Stg3.Focus()
                        Return False
                    End If
                    If Trim(tbVesselsPass1Stg3.Text) = "" Or Val(tbVesselsPass1Stg3.Text) = 0 Then
                        ShowErrorMessage("Enter Vessel for stage 3.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbVesselsPass1Stg3.Focus()
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One call validates pass 1 stages 1 to 4 in order, so a caller needing all four needs only
    ''' this call.
    ''' </summary>
    Private Function CheckPass1Stage4() As Boolean
        Try
            If CheckPass1Stage1() Then
                If CheckPass1Stage2() Then
                    If CheckPass1Stage3() Then
                        If Trim(tbEleTypeStg4Pass1.Text) = "" Then
                            ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                            tbEleTypeStg4Pass1.Focus()
                            Return False
                        End If
                        If Trim(tbElementpVesselsPass1Stg4.Text) = "" Or Val(tbElementpVesselsPass1Stg4.Text) = 0 Then
                            ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                            tbElementpVesselsPass1Stg4.Focus()
                            Return False
                        End If
                        If Trim(tbVesselsPass1Stg4.Text) = "" Or Val(tbVesselsPass1Stg4.Text) = 0 Then
                            ShowErrorMessage("Enter Vessel for stage 4.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                            tbVesselsPass1Stg4.Focus()
                            Return False
                        End If
                    Else
                        ' Each nested Else returns False silently because whichever earlier check
                        ' failed has already shown its message and moved focus.
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same chain one level deeper; when all earlier stages pass, the stage 1 check runs eight
    ''' times here: once directly and once, twice and four times through stages 2, 3 and 4.
    ''' </summary>
    Private Function CheckPass1Stage5() As Boolean
        Try
            If CheckPass1Stage1() Then
                If CheckPass1Stage2() Then
                    If CheckPass1Stage3() Then
                        If CheckPass1Stage4() Then
                            If Trim(tbEleTypeStg5Pass1.Text) = "" Then
                                ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                tbEleTypeStg5Pass1.Focus()
                                Return False
                            End If
                            If Trim(tbElementpVesselsPass1Stg5.Text) = "" Or Val(tbElementpVesselsPass1Stg5.Text) = 0 Then
                                ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                tbElementpVesselsPass1Stg5.Focus()
                                Return False
                            End If
                            If Trim(tbVesselsPass1Stg5.Text) = "" Or Val(tbVesselsPass1Stg5.Text) = 0 Then
                                ShowErrorMessage("Enter Vessel for stage 5.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                tbVesselsPass1Stg5.Focus()
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The deepest pass 1 check. By the same count as stage 5, with every stage passing the stage 1
    ''' check runs 1 + 1 + 2 + 4 + 8 = 16 times, each time only rereading the same three boxes.
    ''' </summary>
    Private Function CheckPass1Stage6() As Boolean
        Try
            If CheckPass1Stage1() Then
                If CheckPass1Stage2() Then
                    If CheckPass1Stage3() Then
                        If CheckPass1Stage4() Then
                            If CheckPass1Stage5() Then
                                If Trim(tbEleTypeStg6Pass1.Text) = "" Then
                                    ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                    tbEleTypeStg6Pass1.Focus()
                                    Return False
                                End If
                                If Trim(tbElementpVesselsPass1Stg6.Text) = "" Or Val(tbElementpVesselsPass1Stg6.Text) = 0 Then
                                    ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                    tbElementpVesselsPass1Stg6.Focus()
                                    Return False
                                End If
                                If Trim(tbVesselsPass1Stg6.Text) = "" Or Val(tbVesselsPass1Stg6.Text) = 0 Then
                                    ShowErrorMessage("Enter Vessel for stage 6.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                    tbVesselsPass1Stg6.Focus()
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
            ' Reached only when stages 1 to 5 passed and all three stage 6 boxes held nonblank
            ' element text and nonzero counts.
            Return True
        Catch ex As Exception
            ' Like every check here, an exception anywhere in the chain ends as False with no
            ' message of its own.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Base case for pass 2, reading a separate set of boxes and calling no pass 1 check, so either
    ''' pass can fail while the other passes.
    ''' </summary>
    Private Function CheckPass2Stage1() As Boolean
        Try
            If Trim(tbElementTypeStg1Pass2.Text) = "" Then
                ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                tbElementTypeStg1Pass2.Focus()
                Return False
            End If
            ' Same Val rule as in pass 1: blank, "0" or text with no leading number fails, while
            ' any nonzero leading number passes.
            If Trim(tbElementpVesselsPass2Stg1.Text) = "" Or Val(tbElementpVesselsPass2Stg1.Text) = 0 Then
                ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                tbElementpVesselsPass2Stg1.Focus()
                Return False
            End If
            ' The stage number in this message matches the one in pass 1, so the two passes are
            ' told apart only by which box gets focus.
            If Trim(tbVesselsPass2Stg1.Text) = "" Or Val(tbVesselsPass2Stg1.Text) = 0 Then
                ShowErrorMessage("Enter Vessel for stage 1.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                tbVesselsPass2Stg1.Focus()
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Pass 2 stage 2 requires pass 2 stage 1 to pass first; a stage 1 failure keeps its own
    ''' message and focus.
    ''' </summary>
    Private Function CheckPass2Stage2() As Boolean
        Try
            If CheckPass2Stage1() Then
                If Trim(tbElementTypeStg2Pass2.Text) = "" Then
                    ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                    tbElementTypeStg2Pass2.Focus()
                    Return False
                End If
                If Trim(tbElementpVesselsPass2Stg2.Text) = "" Or Val(tbElementpVesselsPass2Stg2.Text) = 0 Then
                    ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                    tbElementpVesselsPass2Stg2.Focus()
                    Return False
                End If
                If Trim(tbVesselsPass2Stg2.Text) = "" Or Val(tbVesselsPass2Stg2.Text) = 0 Then
                    ShowErrorMessage("Enter Vessel for stage 2.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                    tbVesselsPass2Stg2.Focus()
                    Return False
                End If
            Else
                ' Reached only after pass 2 stage 1 failed and reported itself.
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs pass 2 stages 1 and 2 before the stage 3 boxes; stage 1 is checked twice when it
    ''' passes, with no visible effect.
    ''' </summary>
    Private Function CheckPass2Stage3() As Boolean
        Try
            If CheckPass2Stage1() Then
                If CheckPass2Stage2() Then
                    If Trim(tbElementTypeStg3Pass2.Text) = "" Then
                        ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbElementTypeStg3Pass2.Focus()
                        Return False
                    End If
                    If Trim(tbElementpVesselsPass2Stg3.Text) = "" Or Val(tbElementpVesselsPass2Stg3.Text) = 0 Then
                        ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbElementpVesselsPass2Stg3.Focus()
                        Return False
                    End If
                    If Trim(tbVesselsPass2Stg3.Text) = "" Or Val(tbVesselsPass2Stg3.Text) = 0 Then
                        ShowErrorMessage("Enter Vessel for stage 3.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbVesselsPass2Stg3.Focus()
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One call validates pass 2 stages 1 to 4 in order and stops at the first box that fails.
    ''' </summary>
    Private Function CheckPass2Stage4() As Boolean
        Try
            If CheckPass2Stage1() Then
                If CheckPass2Stage2() Then
                    If CheckPass2Stage3() Then
                        If Trim(tbElementTypeStg4Pass2.Text) = "" Then
                            ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                            tbElementTypeStg4Pass2.Focus()
                            Return False
                        End If
                        If Trim(tbElementpVesselsPass2Stg4.Text) = "" Or Val(tbElementpVesselsPass2Stg4.Text) = 0 Then
                            ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                            tbElementpVesselsPass2Stg4.Focus()
                            Return False
                        End If
                        If Trim(tbVesselsPass2Stg4.Text) = "" Or Val(tbVesselsPass2Stg4.Text) = 0 Then
                            ShowErrorMessage("Enter Vessel for stage 4.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                            tbVesselsPass2Stg4.Focus()
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The last pass 2 check; when all earlier stages pass, the pass 2 stage 1 check runs eight
    ''' times before the stage 5 boxes are read.
    ''' </summary>
    Private Function CheckPass2Stage5() As Boolean
        Try
            If CheckPass2Stage1() Then
                If CheckPass2Stage2() Then
                    If CheckPass2Stage3() Then
                        If CheckPass2Stage4() Then
                            If Trim(tbElementTypeStg5Pass2.Text) = "" Then
                                ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                tbElementTypeStg5Pass2.Focus()
                                Return False
                            End If
                            If Trim(tbElementpVesselsPass2Stg5.Text) = "" Or Val(tbElementpVesselsPass2Stg5.Text) = 0 Then
                                ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                tbElementpVesselsPass2Stg5.Focus()
                                Return False
                            End If
                            ' Last box tested; a nonzero leading number such as "2" or "2 vessels"
                            ' passes, blank or "x" shows the stage 5 message.
                            If Trim(tbVesselsPass2Stg5.Text) = "" Or Val(tbVesselsPass2Stg5.Text) = 0 Then
                                ShowErrorMessage("Enter Vessel for stage 5.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                tbVesselsPass2Stg5.Focus()
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If

            ' True means every box of pass 2 stages 1 to 5 held nonblank element text and nonzero
            ' counts.
            Return True
        Catch ex As Exception
            ' An exception from any nested check or from the message display ends here as False.
            Return False
        End Try
    End Function

#End Region

End Class
