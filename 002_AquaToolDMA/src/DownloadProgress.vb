' Downloads a URL to a local file on a background worker while this form shows progress. Showing
' the form starts the worker, which reads the response in 4096-byte chunks, writes them to the
' destination file and marshals progress to the UI thread with Invoke. A close request
' mid-download only sets a cancel flag that the read loop checks before each chunk. mFinish and
' mCancelled then tell the closing handler which DialogResult to set.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Threading.Thread

Public Class DownloadProgress : Inherits Form

    Public Delegate Sub ChangeTextsSafe(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
    Public Delegate Sub DownloadCompleteSafe(ByVal cancelled As Boolean)

    Private mFile As String
    Private mDestination As String
    Private mFinish As Boolean
    Private mCancelDownload As Boolean
    Private WithEvents bgworker As BackgroundWorker
    ''' <summary>
    ''' Set by the worker on failure or cancel so the closing handler accepts the close.
    ''' </summary>
    Private mCancelled As Boolean

    Public Sub New(downloadfile As String, destination As String)
        bgworker = New BackgroundWorker
        Me.InitializeComponent()
        Me.mFile = downloadfile
        Me.mDestination = destination
    End Sub

    Private Sub DownloadProgress_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' By the time Shown is raised the form's window handle exists, so the worker's Invoke
        ' calls have a window to marshal to.
        Me.bgworker.RunWorkerAsync()
    End Sub

    Public Sub ChangeTexts(ByVal length As Long, ByVal position As Integer, ByVal percent As Integer, ByVal speed As Double)
        LBPercent.Text = ProgressBar1.Value & " %"
        Me.ProgressBar1.Value = percent
    End Sub

    Private Sub DownloadComplete(ByVal cancelled As Boolean)
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgworker.DoWork
        'Modo de trabajo
        Dim httpReq As HttpWebRequest
        Dim httpRes As HttpWebResponse
        Const bin As Integer = 1024
        Const size As Integer = 4096
        Dim bpr As Long
        Dim bjump As Integer = 0
        Dim speed As Double = -1

        Try
            httpReq = WebRequest.Create(Me.mFile)
            httpRes = httpReq.GetResponse
        Catch ex As Exception
            MsgBox(My.Resources.msgErrorDescargando, MsgBoxStyle.Critical)
            Dim downloadComp As New DownloadCompleteSafe(AddressOf Me.DownloadComplete)
            ' A failed connection ends as cancelled: mCancelled is set before the form closes, so
            ' the closing handler allows it.
            Me.Invoke(downloadComp, New Object() {True})
            Me.mCancelled = True
            Me.Invoke(New Action(AddressOf Me.Close))
            Exit Sub
        End Try

        'Datos a recibir
        Dim blen = httpRes.ContentLength

        'Avisamos de los cambios en los textos para formato de descargas
        Dim changeTextsHandler As New ChangeTextsSafe(AddressOf Me.ChangeTexts)
        Me.Invoke(changeTextsHandler, New Object() {blen, 0, 0, 0})

        'Descargando
        Dim fileStream As New FileStream(Me.mDestination, FileMode.Create)
        Dim sw As New Stopwatch

        Try
            Do
                If Me.mCancelDownload Then Exit Do
                sw.Start()
                Dim numread As Integer
                Dim b(size - 1) As Byte
                numread = httpRes.GetResponseStream.Read(b, 0, size)
                bpr += numread
                ' For example, 2048 of 8192 bytes gives 25. A ContentLength of zero or less leaves
                ' the percentage at 0.
                Dim percent As Short = If(blen > 0, CShort((bpr / blen) * 100), CShort(0))
                'change medida de progreso
                Try
                    ' The byte count is clamped to fit the Integer parameter, and errors from the
                    ' UI update are ignored so they cannot stop the download.
                    Me.Invoke(changeTextsHandler, New Object() {blen, CInt(Math.Min(bpr, Integer.MaxValue)), percent, speed})
                Catch ex As Exception
                End Try
                ' A zero-byte read marks the end of the response stream.
                If numread = 0 Then Exit Do
                fileStream.Write(b, 0, numread)
                sw.Stop()
                bjump += 1

                If bjump >= 5 Then
                    ' Every five chunks, 20480 bytes (5 × 4096) are divided by the accumulated
                    ' seconds. For example, 200 ms gives 102400 bytes per second.
                    speed = (bin * 20) / (sw.ElapsedMilliseconds / 1000)
                    sw.Reset()
                    bjump = 0
                End If
            Loop
        Catch ex As Exception
            MsgBox(My.Resources.msgErrorDescargando, MsgBoxStyle.Critical)
            Me.mCancelDownload = True
        Finally
            httpRes.GetResponseStream.Close()
            fileStream.Close()
        End Try
        If Me.mCancelDownload Then
            ' A cancelled or failed download deletes the partial file.
            File.Delete(Me.mDestination)
            Dim downloadComp As New DownloadCompleteSafe(AddressOf Me.DownloadComplete)
            Me.Invoke(downloadComp, New Object() {True})
            Me.mCancelled = True
            Me.Invoke(New Action(AddressOf Me.Close))
            Exit Sub
        End If

        Dim downloadAll As New DownloadCompleteSafe(AddressOf Me.DownloadComplete)
        Me.Invoke(downloadAll, New Object() {False})

        Me.mFinish = True
        Me.Invoke(New Action(AddressOf Me.Close))
    End Sub

    Private Sub Window_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        If Me.mFinish Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        ElseIf Me.mCancelled Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.mCancelDownload = True
            ' The form stays open until the worker sees the flag, sets mCancelled and closes it.
            e.Cancel = True
        End If
    End Sub

End Class
