Imports System.Threading
Imports System.Net.IPEndPoint
Imports System.Net
''' <summary>
''' Менеджер закачки файлов
''' </summary>
Public Class CDownloadManager
    ''' <summary>
    ''' Progress is raised before each block is copied, so Value is the count of bytes already
    ''' stored and Maximum is the length found in the constructor.
    ''' </summary>
    Public Event Progress(ByVal Value As Long, ByVal Maximum As Long)
    Public Event StartDownloading(ByVal ByteLength As Long)
    Public Event StopDownloading(ByVal e As TDownloadResult)
    ''' <summary>
    ''' Passed to StopDownloading: Complete is True only if the read loop ended without an
    ''' exception, and FileBytes holds whatever had been stored by then.
    ''' </summary>
    Public Structure TDownloadResult
        Public Complete As Boolean
        Public FileBytes() As Byte
    End Structure
    Private m_FileName As String
    Private m_FileLength As Long
    Private m_Headers As WebHeaderCollection
    Private m_FileBytes As Byte()
    Private m_httpReq As System.Net.HttpWebRequest
    Private m_httpResp As System.Net.HttpWebResponse
    ''' <summary>
    ''' Set to True in Download and back to False when the worker ends; m_Result carries the outcome
    ''' into the final event.
    ''' </summary>
    Private m_InProgress As Boolean
    Private m_Result As Boolean
    ''' <summary>
    ''' Конструктор
    ''' </summary>
    ''' <param name="URL">Путь к файлу</param>
    Public Sub New(ByVal URL As String)
        MyBase.new()
        ' The Referer is the URL minus its last segment: for a/b/c.zip, Split gives a, b, c.zip,
        ' ReDim Preserve drops c.zip and Join yields a/b.
        Dim Pth() As String = Split(URL, "/")
        ReDim Preserve Pth(Pth.GetUpperBound(0) - 1)
        Dim Referer As String = Join(Pth, "/")


        Me.m_httpReq = Net.WebRequest.Create(URL)
        With Me.m_httpReq
            .Accept = "*/*"
            .AllowAutoRedirect = True
            .KeepAlive = True
            .Referer = Referer
            .UserAgent = "Mozilla/4.0 (compatible; MSIE 5.00; Windows 98)"
            ' The second WebProxy argument makes requests to local addresses bypass the proxy.
            If useProxy Then .Proxy = New WebProxy(proxyHost & ":" & proxyPort, True)
        End With

        ' The request is sent inside the constructor, so a failed connection throws from New; the
        ' open response is kept for Thread_Download to read.
        Me.m_httpResp = CType(Me.m_httpReq.GetResponse(), _
                              System.Net.HttpWebResponse)
        Me.m_FileLength = Me.m_httpResp.ContentLength
        ' ContentLength is -1 when the server sends no length. Val of an absent header gives 0, so
        ' the array starts empty and grows in the read loop.
        If Me.m_FileLength = -1 Then Me.m_FileLength = Val(Me.m_httpResp.Headers("Content-Length"))
        Me.m_Headers = Me.m_httpResp.Headers
        Me.m_InProgress = False
        Me.m_Result = False
    End Sub
    ''' <summary>
    ''' Returns at once. Completion is reported only through StopDownloading, which is raised on the
    ''' worker thread.
    ''' </summary>
    Public Function Download() As Boolean
        Dim thr As New System.Threading.Thread( _
                New ThreadStart(AddressOf Thread_Download))
        thr.Priority = ThreadPriority.Lowest
        ' StartDownloading is raised on the caller's thread before the worker starts, so handlers
        ' learn the length first.
        RaiseEvent StartDownloading(Me.m_FileLength)
        Me.m_InProgress = True
        thr.Start()
        Return True
    End Function

    ''' <summary>
    ''' Запуск потока закачки
    ''' </summary>
    Public Sub Thread_Download()
        Dim Current As Integer
        Dim w As Integer
        Dim r As New TDownloadResult
        ' The data is read in 512-byte blocks. A 1300-byte file arrives as 512, 512 and 276, then
        ' Read returns 0 and the loop ends.
        Dim buffer(511) As Byte
        Try
            ' With a known length of 1300 the array covers indexes 0 to 1299, and the ReDim below
            ' never fires.
            Me.m_FileBytes = New Byte(Me.m_FileLength - 1) {}

            Dim stm As IO.Stream = Me.m_httpResp.GetResponseStream()
            w = stm.Read(buffer, 0, buffer.Length)
            Do Until w <= 0
                RaiseEvent Progress(Current, Me.m_FileLength)
                ' Without a length from the server the buffer grows with each block read.
                If Current + w > Me.m_FileBytes.Length Then ReDim Preserve Me.m_FileBytes(Current + w - 1)
                Array.Copy(buffer, 0, Me.m_FileBytes, Current, w)
                Current += w
                w = stm.Read(buffer, 0, buffer.Length)
                Application.DoEvents()
            Loop
            Me.m_Result = True
            Me.m_InProgress = False
        Catch ex As Exception
            Me.m_Result = False
            Me.m_InProgress = False
        Finally
            If Me.m_httpResp IsNot Nothing Then
                Me.m_httpResp.Close()
            End If
            r.Complete = Me.m_Result
            ' On failure FileBytes still holds the partly filled array, so handlers must check
            ' Complete.
            r.FileBytes = Me.m_FileBytes
            RaiseEvent StopDownloading(r)
        End Try

    End Sub
End Class
