Imports System.IO
Imports System.Net
Imports Ionic.Zip
Public Class Form2

    ''' <summary>
    ''' Downloads the file at Form1.link_do_pobrania and unzips it into the game folder, the
    ''' start folder that Form1 joins lokalizacja to. The window closes when it is done, and
    ''' after showing the message of a failed download or unzip.
    ''' </summary>
    Private Sub Form2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Refresh()
        Dim plik As String = Path.GetTempFileName()
        Try
            Using klient As New WebClient
                klient.DownloadFile(Form1.link_do_pobrania, plik)
            End Using
            Using zip As ZipFile = ZipFile.Read(plik)
                zip.ExtractAll(Application.StartupPath, ExtractExistingFileAction.OverwriteSilently)
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            File.Delete(plik)
        End Try
        Me.Close()
    End Sub
End Class
