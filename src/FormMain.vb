' On load, the form writes French advice into lblinfos about which Multidoc 12 build to download,
' based on OS bitness. On a 64-bit OS it also checks the Outlook registry key for a 32-bit Office
' 2010, and then the Windows major version. Any exception in the load handler is shown in the
' label, while the helper turns every failure into False.
Option Strict On
Option Explicit On
Imports Microsoft.Win32

Public Class FormMain

    Private Sub ButtonFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFermer.Click
        Me.Close()
    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If System.Environment.Is64BitOperatingSystem Then
                ' OS 64 bits
                If Test_Office2010_32bits_Installee() Then
                    lblinfos.Text = "Vous devez télécharger la version 32 bits." + vbNewLine + "Office 2010 32 bits détecté."
                Else
                    ' Major version 5 is the Windows XP / Server 2003 generation, which gets the
                    ' "not compatible" message; any other major version is offered the 64-bit
                    ' build.
                    Select Case Environment.OSVersion.Version.Major
                        Case 5
                            lblinfos.Text = "Vous ne pouvez pas télécharger Multidoc 12." + vbNewLine + "Votre OS n'est pas compatible."
                        Case Else
                            lblinfos.Text = "Vous pouvez télécharger Multidoc 12 version 64 bits."
                    End Select
                End If
            Else
                ' OS 32 bits
                lblinfos.Text = "Vous devez télécharger la version 32 bits." + vbNewLine + "Votre machine est 32 bits."
            End If
        Catch ex As Exception
            lblinfos.Text = "Erreur : " & ex.Message
        End Try

    End Sub

    Private Function Test_Office2010_32bits_Installee() As Boolean
        Try
            Dim bits As String = ""
            If System.Environment.Is64BitOperatingSystem Then
                ' The key is opened read-only; Office 14.0 is Office 2010, and a missing key means
                ' no Office 2010 was found, so the result is False.
                Dim cleOutlook As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Office\14.0\Outlook", False)
                If cleOutlook IsNot Nothing Then
                    ' A missing Bitness value becomes "", giving False; "x86" gives True and "x64"
                    ' gives False.
                    bits = CType(cleOutlook.GetValue("Bitness", ""), String)
                    cleOutlook.Close()
                    If bits = "" Then
                        Return False
                    Else
                        ' The comparison is case-sensitive under the default binary compare, so
                        ' "X86" would give False.
                        If bits = "x86" Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
