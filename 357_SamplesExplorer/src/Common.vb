' Reads the samples directory from the default value of a registry key under HKEY_CLASSES_ROOT and
' appends the legacy data subfolder; clsSamplesPath hands the result out as the Access database
' folder.
Option Strict On

Imports System
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Microsoft.Win32


Namespace SamplesExplorer

Public Class Common

    Private Sub New()
    End Sub

    ' Registry key holding the samples directory.
    Private Const DataRegistryKey As String = "Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory"

    Public Shared ReadOnly Property DataPath() As String
        Get
            Dim keyDataFolder As RegistryKey = Registry.ClassesRoot.OpenSubKey(DataRegistryKey)
            Dim dataDir As String = Nothing

            ' A missing key leaves Nothing, which VB string comparison treats as empty, so
            ' DirectoriesFound reports the folders as not found.
            If keyDataFolder Is Nothing Then
                ' We get null when the data has been removed from the registry
            Else
                dataDir = CStr(keyDataFolder.GetValue(Nothing)) + "Legacy\Data\"
                keyDataFolder.Close()
            End If

            Return dataDir
        End Get
    End Property

End Class

End Namespace
