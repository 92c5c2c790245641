' Writes two options into a throwaway subkey, reads them back with their types, counts them,
' deletes one and checks the marker for a missing value. The Finally removes the whole subkey, so
' every run starts again with no subkey.
Imports GarneTo.FormatareControale
Imports Xunit

''' <summary>
''' The per-user option helpers under HKEY_CURRENT_USER\Software\GarneTo\ISDP\Optiuni de
''' configurare, in Mono's registry.
''' </summary>
Public Class RegistruTests

    Private Const SubFolder As String = "\TesteFormatareControale"

    <Fact>
    Public Sub ValoareScrisaSeCitesteInapoiSiDispareLaStergere()
        Try
            ' Before any write the subkey does not exist, which reads as noRegistryString; after a
            ' deletion the subkey stays, so the later check expects noValueString instead.
            Assert.Equal(clsFormatareCheckBox.noRegistryString, clsFormatareCheckBox.regKey_DevizD_Value(SubFolder, "ModConectare"))

            clsFormatareCheckBox.regKey_DevizD_Value(SubFolder, "ModConectare") = "server"
            clsFormatareCheckBox.regKey_DevizD_Value(SubFolder, "Pozitie") = 7

            Assert.Equal("server", clsFormatareCheckBox.regKey_DevizD_Value(SubFolder, "ModConectare"))
            Assert.Equal(7, clsFormatareCheckBox.regKey_DevizD_Value(SubFolder, "Pozitie"))
            Assert.Equal(2, clsFormatareCheckBox.GetValoriRegistri_DevizD(SubFolder).Count)

            clsFormatareCheckBox.StergereValoareRegistru(SubFolder, "ModConectare")

            Assert.Equal(clsFormatareCheckBox.noValueString, clsFormatareCheckBox.regKey_DevizD_Value(SubFolder, "ModConectare"))
        Finally
            ' This helper takes the subkey name without the leading backslash that the other
            ' helpers receive in SubFolder.
            clsFormatareCheckBox.StergeSubCheieRegistru("", SubFolder.TrimStart("\"c))
        End Try
    End Sub

End Class
