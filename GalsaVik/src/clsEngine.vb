Imports ImsdObjects

''' <summary>
''' The trial run of the element selection list: the main form's design and feed analysis go
''' through ZenneTia.clsCalculationEngine into streams of its own, so the main form's results
''' stay as they are. Set c_Design and c_Inputs, then Calculate.
''' </summary>
Public Class clsEngine

    Public c_Design As clsDesign
    Public c_Inputs As New clsSegment(ImsdData)
    ''' <summary>
    ''' Streams 0 to 100 of the last run: 47 is the pass 1 permeate, 34 the pass 2 permeate.
    ''' </summary>
    Public _ROStreams(100) As clsStream
    Public ErrorMessage As String = ""

    ''' <summary>
    ''' True when the run ended without an error; otherwise ErrorMessage says why.
    ''' </summary>
    Public Function Calculate() As Boolean
        Dim oCalc As New ZenneTia.clsCalculationEngine(ImsdData)
        oCalc.c_Design = c_Design
        oCalc.c_Input.Inputs.CopyData(c_Inputs)
        Try
            oCalc.Calculate(_ROStreams)
            ErrorMessage = oCalc.ErrorMessage
        Catch ex As Exception
            ErrorMessage = ex.Message
        End Try
        Return ErrorMessage = ""
    End Function

End Class
