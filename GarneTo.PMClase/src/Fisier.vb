' File helpers for the Access databases: copying with an optional overwrite prompt, quiet
' deletion, open and save dialogs limited to .mdb files, the two default database locations, and
' the connection string for a path. When the user cancels, the dialog methods return the text NULL
' rather than Nothing, so callers compare against that string.
Imports System.IO
Imports System.Windows.Forms

Public Class Fisier
    Private _StringConectare As String

    ''' <summary>
    ''' A missing destination is copied at once. An existing one is overwritten silently when
    ''' AfisezMesajAvertizare is False, and only after a Yes answer when it is True.
    ''' </summary>
    Public Shared Sub CopiereFisier(ByVal caleSursa As String, ByVal caleDestinatie As String, ByVal AfisezMesajAvertizare As Boolean)
        Dim rez As MsgBoxResult
        Dim fi As FileInfo
        Const suprascrii As Boolean = True
        fi = New FileInfo(caleDestinatie)
        If Not fi.Exists Then
            System.IO.File.Copy(caleSursa, caleDestinatie)
        Else
            If AfisezMesajAvertizare = False Then
                ' suprascriem fara avertizare
                System.IO.File.Copy(caleSursa, caleDestinatie, True)
            ElseIf AfisezMesajAvertizare = suprascrii Then
                rez = MsgBox("Fisier existent! Doriti sa suprascrieti", MsgBoxStyle.YesNo, "Atentie!")
                If rez = MsgBoxResult.Yes Then
                    System.IO.File.Copy(caleSursa, caleDestinatie, True)
                End If
            Else
                ' pt. alta valoare a varibilei AfisezMesajAvertizare, nu facem nimic
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any exception is swallowed, so a locked file stays in place without the caller being told; a
    ''' missing file is skipped.
    ''' </summary>
    Public Shared Sub StergereFisier(ByVal caleFisier As String)
        ' stergem fisierul 
        Try
            Dim fi As FileInfo
            fi = New FileInfo(caleFisier)
            If fi.Exists Then
                fi.Delete()
            End If
        Catch
        End Try
    End Sub

    Public Function openFile(Optional ByVal titlu As String = "Alegeti calea catre baza de date pe care doriti sa o deschideti!") As String
        Dim dlgRes As DialogResult

        Dim openFileDialog1 As New OpenFileDialog

        dlgRes = New System.Windows.Forms.DialogResult

        openFileDialog1.Title = titlu
        openFileDialog1.Filter = "Microsoft Access files (*.mdb)|*.mdb"
        openFileDialog1.InitialDirectory = "c:\"

        dlgRes = openFileDialog1.ShowDialog

        If dlgRes = DialogResult.OK Then
            Return openFileDialog1.FileName
        Else
            Return "NULL"
        End If
    End Function

    Public Function saveFile() As String
        Dim dlgRes As DialogResult

        Dim saveFileDialog1 As New SaveFileDialog

        saveFileDialog1.Title = "Alegeti calea unde doriti sa salvati!"
        saveFileDialog1.Filter = "Microsoft Access files (*.mdb)|*.mdb"
        saveFileDialog1.InitialDirectory = "c:\"

        dlgRes = saveFileDialog1.ShowDialog

        If dlgRes = DialogResult.OK Then
            Return saveFileDialog1.FileName
        Else
            Return "NULL"
        End If
    End Function

    ''' <summary>
    ''' Application.StartupPath has no trailing backslash, so the separator is added here, giving
    ''' pm.mdb beside the executable.
    ''' </summary>
    Public Shared Function ReturnCaleBDPM() As String

        Dim curdir As String
        Dim Ret As String

        Ret = Application.StartupPath

        curdir = Ret & "\pm.mdb"

        Return curdir

    End Function
    ''' <summary>
    ''' Creates the GarneTo folder under the user's application data on first use. The path is
    ''' returned without a trailing backslash.
    ''' </summary>
    Public Shared Function ReturnCaleDBAplicationData() As String

        Dim curdir As String
        Dim Ret As String
        Ret = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        If Not Directory.Exists(Ret & "\GarneTo") Then
            Directory.CreateDirectory(Ret & "\GarneTo")
        End If
        Ret = Ret & "\GarneTo"
        Return Ret

    End Function

    ''' <summary>
    ''' Same text as DBUtils.ConnectionStringFromFile; ReturnTipBD opens its connection through this
    ''' one.
    ''' </summary>
    Public Shared Function StringConectare(ByVal caleFisier As String) As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & caleFisier _
        & ";Persist Security Info=False;Jet OLEDB:Database Password=" & _
            DBUtils.DBPassword & ";"
    End Function

End Class
