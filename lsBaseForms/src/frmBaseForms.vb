''' <summary>
''' Keeps two lists of control names, one for controls to make read-only and one for controls to
''' hide, and creates each list on first use. Each Add method records the name once, then searches
''' the whole control tree for it and changes the first match. Any exception during that lookup is
''' swallowed, so an unknown name is only recorded. The read-only list and a form version string are
''' exposed as settable properties.
''' </summary>
Public Class frmBaseForms
    ' ---------------------------------------------------------------------------------------------------
    ' *** Managment Control List Name
    ' *** Nomi Controlli Gestiti (Collection)
    Private m_ReadonlyControlsList As Collection
    Private m_HiddenControlsList As Collection
    Public Sub AddReadonlyControl(ByVal ControlName As String)
        If m_ReadonlyControlsList Is Nothing Then
            m_ReadonlyControlsList = New Collection
        End If
        ' The name is also its own key, so repeating a name stores it once; adding a duplicate key
        ' would otherwise raise an error.
        If Not m_ReadonlyControlsList.Contains(ControlName) Then
            m_ReadonlyControlsList.Add(ControlName, ControlName)
        End If
        Try
            ' Passing True also searches nested containers such as panels, and only the first
            ' control found is changed.
            Dim oControls() As Control = Me.Controls.Find(ControlName, True)
            If Not (oControls Is Nothing) AndAlso oControls.Length > 0 Then
                If TypeOf oControls(0) Is TextBox Then
                    CType(oControls(0), TextBox).ReadOnly = True
                Else
                    oControls(0).Enabled = False 'Rende disabilitati gli altri controlli
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Public Sub AddHiddenControl(ByVal ControlName As String)
        If m_HiddenControlsList Is Nothing Then
            m_HiddenControlsList = New Collection
        End If
        If Not m_HiddenControlsList.Contains(ControlName) Then
            m_HiddenControlsList.Add(ControlName, ControlName)
        End If
        Try
            Dim oControls() As Control = Me.Controls.Find(ControlName, True)
            If Not (oControls Is Nothing) AndAlso oControls.Length > 0 Then
                oControls(0).Hide()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private m_FormVersion As String = "1.10.04.21"
    ' ---------------------------------------------------------------------------------------------------
    ' *** Property indicante la versione del form
    Public Property FormVersion() As String
        Get
            Return m_FormVersion
        End Get
        Set(ByVal Value As String)
            m_FormVersion = Value
        End Set
    End Property

    ' ---------------------------------------------------------------------------------------------------
    ' *** Property nomi collection controlli Readonly
    Public Property ReadonlyControlsList() As Microsoft.VisualBasic.Collection
        Get
            ' Returns Nothing until AddReadonlyControl or the setter has run.
            Return m_ReadonlyControlsList
        End Get
        Set(ByVal Value As Collection)
            ' Replacing the list leaves controls that are already read-only or disabled unchanged,
            ' and later additions go into the new collection.
            m_ReadonlyControlsList = Value
        End Set
    End Property

End Class
