<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class imsLabelUnits
    Inherits System.Windows.Forms.Label

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for the Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    'Control overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        'Dispose your objects or values here
        Try
            If (m_UnitList IsNot Nothing) Then
                m_UnitList.Clear()
            End If
            m_UnitList = Nothing
        Catch ex As Exception

        End Try
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows.Forms Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows.Forms Form Designer
    'It can be modified using the Windows.Forms Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

End Class
