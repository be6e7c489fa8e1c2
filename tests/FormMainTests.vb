' Runs under Mono with MONO_REGISTRY_PATH pointing at a temporary folder (see README),
' so the keys written here never reach the system's registry.
Public Class FormMainTests

    Private Const SousCle As String = "SOFTWARE\Microsoft\Office\14.0\Outlook"

    ''' <summary>
    ''' Clears the key first so each case starts fresh. DeleteSubKeyTree with False does not throw
    ''' when the key is absent, and Nothing leaves it absent.
    ''' </summary>
    Private Shared Sub PoserBitness(ByVal bits As String)
        Registry.LocalMachine.DeleteSubKeyTree(SousCle, False)
        If bits IsNot Nothing Then
            Using cle As RegistryKey = Registry.LocalMachine.CreateSubKey(SousCle)
                cle.SetValue("Bitness", bits)
            End Using
        End If
    End Sub

    Private Shared Function Verdict() As String
        ' Show raises the form's Load event before the label text is read, and the Using block
        ' disposes the form afterwards.
        Using form As New Test_Multidoc_32ou64Bits.FormMain()
            form.Show()
            Return form.Controls("lblinfos").Text
        End Using
    End Function

    <Fact>
    Public Sub Office2010_32bits_DemandeLaVersion32bits()
        PoserBitness("x86")
        Assert.Contains("Office 2010 32 bits", Verdict())
    End Sub

    <Fact>
    Public Sub SansOffice2010_32bits_LeVerdictSuitLOS()
        ' Covers a missing key, an empty Bitness value and a 64-bit value, in turn.
        For Each bits As String In {Nothing, "", "x64"}
            PoserBitness(bits)
            Dim texte As String = Verdict()
            Assert.DoesNotContain("Office 2010", texte)
            Assert.Contains("Multidoc 12", texte)
        Next
    End Sub

    <Fact>
    Public Sub Fermer_FermeLaFenetre()
        ' There is no Using here because the close button is expected to dispose the form itself.
        Dim form As New Test_Multidoc_32ou64Bits.FormMain()
        form.Show()
        CType(form.Controls("ButtonFermer"), Button).PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
