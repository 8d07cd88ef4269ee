' Installer hooks for the application's setup package. After install it writes the install date to
' Sysdata.hyd in the system folder, deletes a Pelderix.vbs startup script and stops running
' Qualevia processes; before uninstall it repeats the script deletion and process stop. After
' uninstall it removes the Pelderix folders under Program Files and ProgramData through
' DeleteDirectory. Every step swallows its exceptions, so none of them fails the install or
' uninstall.
Imports Microsoft.Win32
Imports System.IO
Imports ImsdDatabase

<System.ComponentModel.RunInstaller(True)> Public Class MelriTix_Install
    Inherits System.Configuration.Install.Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Untyped, so it holds an Object; it only carries the folder path built in AfterUninstall and
    ''' is overwritten by each of that handler's two steps.
    ''' </summary>
    Dim tempfolderpath

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Removes a folder tree bottom-up: top-level files first, then a plain delete that fails while
    ''' subfolders remain, then each subfolder recursively, then a final delete. Any failure, such
    ''' as a locked file, ends the call silently and leaves the rest in place; a missing path does
    ''' nothing.
    ''' </summary>
    Public Sub DeleteDirectory(ByVal pathname As String)
        Try
            If Directory.Exists(pathname) Then
                For Each item As String In Directory.GetFiles(pathname)
                    File.Delete(item)
                Next item
                'remove existing sub-directories of the master directory (recursive)
                Try
                    ' Succeeds only when no subfolders exist; the later GetDirectories and final
                    ' Delete then throw, and the outer Catch absorbs that.
                    Directory.Delete(pathname)
                Catch ex As Exception

                End Try
                Try
                    For Each item As String In Directory.GetDirectories(pathname)
                        DeleteDirectory(item)
                    Next item
                Catch ex As Exception

                End Try

                Directory.Delete(pathname)

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub MelriTix_Install_AfterInstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterInstall
        Try
            ' Written only when the file is absent, so a reinstall keeps the first install date,
            ' stored as yyyy-MM-dd text.
            If Not File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.System) + "\Sysdata.hyd") Then
                gSysdataInstalledOn = New clsSysdata(Environment.GetFolderPath(Environment.SpecialFolder.System) + "\Sysdata.hyd", False)
                gSysdataInstalledOn.SetData("INSTALLED_ON", Date.Today.ToString("yyyy-MM-dd"))
            End If
        Catch ex As Exception

        End Try

        Try
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) + "\Startup\Pelderix.vbs") Then
                File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Programs) + "\Startup\Pelderix.vbs")
            End If

            Dim p As Process

            ' Each process is waited on after Kill; an exception on one skips the remaining
            ' processes.
            For Each p In Process.GetProcessesByName("Qualevia")
                p.Kill()
                p.WaitForExit()
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MelriTix_Install_AfterUninstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterUninstall

        Try
            Dim tempfolderpath1 As String = Environment.GetEnvironmentVariable("ProgramFiles")
            ' An unset or empty ProgramFiles(x86) keeps the plain ProgramFiles path; when it is
            ' set, the x86 folder is used.
            If Environment.GetEnvironmentVariable("ProgramFiles(x86)") <> "" Then
                tempfolderpath1 = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
            End If

            tempfolderpath = tempfolderpath1 + "\Pelderix"
            DeleteDirectory(tempfolderpath)
        Catch ex As Exception

        End Try

        ' A separate Try lets the ProgramData cleanup run even when the Program Files step throws.
        Try
            Dim tempfolderpath1 As String = Environment.GetEnvironmentVariable("ProgramData")
            tempfolderpath = tempfolderpath1 + "\Pelderix"
            DeleteDirectory(tempfolderpath)
        Catch ex As Exception

        End Try

    End Sub
    Private Sub MelriTix_Install_BeforeUninstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.BeforeUninstall

        Try
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Programs) + "\Startup\Pelderix.vbs") Then
                File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.Programs) + "\Startup\Pelderix.vbs")
            End If

            Dim p As Process

            For Each p In Process.GetProcessesByName("Qualevia")
                p.Kill()
                p.WaitForExit()
            Next
        Catch ex As Exception

        End Try
    End Sub

End Class
