' Declares the form's shared state (a large string grid, a CSV file path, open/save mode flags,
' counters and a unit label), plus its constructor and component disposal.
Partial Public Class frmSummaryCalc
    Inherits frmBaseForms

    'Windows Form 디자이너에 필요합니다.

    Dim ChangeCombo As Boolean = False
    ''' <summary>
    ''' Bounds are upper indices, so this allocates 5001 by 3001 cells for each form instance.
    ''' </summary>
    Dim Csv(5000, 3000) As String
    ''' <summary>
    ''' The "\.." places the file in the parent of CommonAppDataPath.
    ''' </summary>
    Dim FILE_NAME As String = System.Windows.Forms.Application.CommonAppDataPath & "\..\ROSummary.csv"
    Dim bOpeninExcel As Boolean = False
    Dim bOpeninCSV As Boolean = False
    Dim bSaveinExcel As Boolean = False
    Dim bSaveinCSV As Boolean = False
    Dim bFlag_InValid As Boolean = False

    Dim tmpclmnCnt As Integer = 1
    Dim tmpclmncnt2 As Integer = 5
    Dim tmpCalcCnt As Integer = 5
    Dim tmpCalcCnt2 As Integer = 6
    Dim SpecUnit As String = "kwh/kgal"


    Private isMouseDown As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, while the base Dispose runs in every
        ' case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
