Imports System.Net
Public Class SplashScreen1

    Private Sub SplashScreen1_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.Close()
    End Sub

    Private Sub SplashScreen1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing comes first, so the splash is already gone when any update message box appears.
    ''' </summary>
    Private Sub SplashScreen1_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        'Test nuova versione
        RemoveHandler Me.LostFocus, AddressOf SplashScreen1_LostFocus
        Me.Close()
        ' Skipped when no previous start date is stored and when the last start was on today's
        ' date as given by DateString.
        If FrmGrafico.DataUltimoAvvio <> "" AndAlso DateString <> FrmGrafico.DataUltimoAvvio Then 'data
            TestVersione()
        End If
    End Sub

    ''' <summary>
    ''' The site root is probed first so an unreachable server is not taken as news. A new version
    ''' is announced only when the root answers and ver9.txt does not.
    ''' </summary>
    Private Sub TestVersione()
        Dim url As String = "https://www.effedix-autore.example"
        If FileExistsOnWeb(url) Then
            url = "https://www.effedix-autore.example/effedix/ver9.txt"
            If FileExistsOnWeb(url) Then
                'nulla
            Else
                MsgBox("E' disponibile una nuova versione di EffeDiX.  Fare clic sulla voce ""Aggiorna versione"" del menu Help per scaricare la nuova versione.", vbInformation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True only for a 200 reply. Other statuses and any WebException give False, but
    ''' exceptions of other types are not caught.
    ''' </summary>
    Public Function FileExistsOnWeb(url As String) As Boolean
        Try
            ' Create an HttpWebRequest for the URL.
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            ' We just need a HEAD response (not the entire page)
            request.Method = "HEAD"

            ' Get hold of the response.
            Using response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
                ' A 200 OK status means the resource was found.
                If response.StatusCode = HttpStatusCode.OK Then
                    Return True
                End If
            End Using

        Catch ex As WebException
            ' If we got 404 (resource not found) then we'll walk down the false path.
            Using response As HttpWebResponse = CType(ex.Response, HttpWebResponse)
                If response IsNot Nothing AndAlso response.StatusCode = HttpStatusCode.NotFound Then
                    Return False
                End If
            End Using
        End Try

        Return False
    End Function

End Class
