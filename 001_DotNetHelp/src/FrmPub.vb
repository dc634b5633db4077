' A three-step wizard form that publishes locally flagged help rows to the dotNetHelp web service
' and downloads updates from it into the DsLocal dataset. ToStep shows one panel and sets the
' buttons, then RunStep does that step's work: step 1 counts rows with AllowPub=1, and step 2
' checks server access, calls Pub for each table and then Download. Download starts an
' asynchronous GetUpdatesTable request. Its callback resolves the package URL and hands it to a
' CDownloadManager, whose events drive the progress bar and, on completion, unpack gzip XML and
' merge it into DsLocal. Journal entries go through the UpdateState object, whose OperationSuccess
' event re-enables the buttons at the end.
Imports TelvoVan.DotNetHelp.Common
Imports TelvoVan.DotNetHelp
Imports DotNetHelp.My.Resources

Public Class FrmPub

    ''' <summary>
    ''' Step panels keyed by the step number as a string ("0", "1", "2"), so ToStep can look up a
    ''' panel with CStr(StepID) and the Count gives the last step.
    ''' </summary>
    Private collStepPanels As New Collection
    ''' <summary>
    ''' Index of the step now shown; RunStep updates it, and Forward and Back move it by one.
    ''' </summary>
    Private CurStep As Integer

    ''' <summary>
    ''' Web service proxy used for the access check, publishing and the update request; Load may
    ''' attach an HTTP proxy to it.
    ''' </summary>
    Dim DNHService As New dotNetHelpService.dotNetHelpService

    ''' <summary>
    ''' Declared WithEvents so that assigning a new manager in the callback wires its Progress,
    ''' StartDownloading and StopDownloading events to the handlers below.
    ''' </summary>
    Private WithEvents Down As CDownloadManager

    ''' <summary>
    ''' Total rows waiting for publication across Documents, Keywords and Lang, recomputed each time
    ''' step 1 is entered.
    ''' </summary>
    Private PubCount As Integer

    ''' <summary>
    ''' The dataset passed in becomes DsLocal, which the steps read and which Pub and
    ''' Down_StopDownloading change in place.
    ''' </summary>
    Public Sub New(ByVal DS As TelvoVan.DotNetHelp.DSLocal)
        InitializeComponent()
        DsLocal = DS
    End Sub 'New

#Region " Form события "

    Private Sub FrmPub_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The second WebProxy argument turns on bypass for local addresses, so the proxy is
        ' skipped for them.
        If useProxy Then
            DNHService.Proxy = New System.Net.WebProxy(proxyHost & ":" & proxyPort, True)
        End If
        ' The journal must exist before step 2 runs, because every publishing and download step
        ' writes to it.
        State = New UpdateState(Me.LVJournal)

        ' Each panel's Tag holds its caption text, which ToStep copies into LblCaption.
        collStepPanels.Add(Me.PnlStep0, "0", Nothing, Nothing)
        collStepPanels.Add(Me.PnlStep1, "1", Nothing, Nothing)
        collStepPanels.Add(Me.PnlStep2, "2", Nothing, Nothing)
        PnlStep0.Tag = Messages.WelcomeToPub
        PnlStep1.Tag = Messages.ChooseAction
        PnlStep2.Tag = Messages.Updating & "..."

        ToStep(0)
        Text = Messages.PubWizard

        ' The gradient bitmap is sized to the form at load time and is not redrawn if the form is
        ' resized.
        Dim bmp2 As New Bitmap(Width, Height, Imaging.PixelFormat.Format32bppArgb)
        FillGradient(bmp2, SystemColors.Window, SystemColors.Control, Drawing2D.LinearGradientMode.ForwardDiagonal)
        BackgroundImage = bmp2
    End Sub

#End Region

#Region " ToStep "
    ''' <summary>
    ''' Hides every panel, then shows the one for StepID. Back is disabled on step 0; on the last
    ''' step Forward is disabled and Cancel becomes Finish with DialogResult.OK. A StepID with no
    ''' key in the collection makes Item throw.
    ''' </summary>
    Private Sub ToStep(ByVal StepID As Integer)
        Dim pnl As Panel
        For Each pnl In collStepPanels
            pnl.Visible = False
        Next

        pnl = CType(collStepPanels.Item(CStr(StepID)), Panel)
        pnl.Visible = True

        LblCaption.Text = pnl.Tag

        BtnBack.Enabled = True
        BtnForward.Enabled = True
        BtnCancel.Text = Messages.Cancel
        BtnCancel.DialogResult = DialogResult.Cancel
        BtnCancel.Enabled = True

        If StepID = 0 Then
            BtnBack.Enabled = False
        End If

        If StepID = collStepPanels.Count - 1 Then
            BtnForward.Enabled = False
            BtnCancel.Text = Messages.Finish
            BtnCancel.DialogResult = DialogResult.OK
        End If

        ' CurStep still holds the previous step here, because RunStep updates it only after being
        ' called, so it arrives as PrevStepID.
        RunStep(StepID, CurStep)
    End Sub

    ''' <summary>
    ''' Step 0 does no work. Step 1 offers "publish and download" only when there are rows to
    ''' publish. Step 2 runs only when entered from step 1; any other arrival goes back to step 1.
    ''' </summary>
    Private Sub RunStep(ByVal StepID As Integer, ByVal PrevStepID As Integer)
        CurStep = StepID
        Select Case StepID
            Case 1
                ' For example, 2 documents, 0 keywords and 1 language row flagged give PubCount 3,
                ' enabling and checking the publish option; with 0 the download-only option is
                ' checked.
                PubCount = DsLocal.Documents.Select("AllowPub=1").Length
                PubCount += DsLocal.Keywords.Select("AllowPub=1").Length
                PubCount += DsLocal.Lang.Select("AllowPub=1").Length
                RBPub.Text = String.Format(Messages.PublishingAndDownload, PubCount)
                RBPub.Enabled = PubCount > 0
                RBPub.Checked = PubCount > 0
                RBDownload.Checked = Not RBPub.Checked


                ' Публикация в on-line
            Case 2
                ' Back and Cancel stay locked during the work; State_OperationSuccess unlocks
                ' them.
                If PrevStepID = 1 Then
                    BtnCancel.Enabled = False
                    BtnBack.Enabled = False

                    LVJournal.Items.Clear()
                    Progress.Value = 0

                    Try
                        ' The service answers with an empty string when this application version
                        ' may connect; any text is an error message shown in the journal.
                        Dim ErrStr As String = DNHService.CheckAccess(My.Application.Info.Version.ToString)
                        If Len(ErrStr) > 0 Then
                            ' Called directly here to end the run as failed, which re-enables Back
                            ' so the user can retry.
                            State_OperationSuccess(True)
                            State.AddMessage("", ErrStr, "ошибка", UpdateState.msgType.Errors)
                            Exit Sub
                        End If
                    Catch nex As Net.WebException
                        ' Only socket-level failures get their own journal line; other web errors
                        ' just end the run as failed.
                        If TypeOf nex.InnerException Is Net.Sockets.SocketException Then
                            Dim soex As Net.Sockets.SocketException = nex.InnerException
                            State.AddMessage("", soex.Message, soex.SocketErrorCode.ToString, UpdateState.msgType.Errors)
                        End If
                        State_OperationSuccess(True)
                        Exit Sub
                    End Try

                    If RBPub.Checked Then
                        ' Keywords and Lang are pushed only for administrators, while Documents
                        ' are pushed for every user, and a download always follows.
                        If isAdmin Then
                            Pub("Keywords")
                            Pub("Lang")
                        End If
                        Pub("Documents")
                        Download()
                    Else
                        Download()
                    End If
                Else
                    ToStep(1)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Sends each row of TableName with AllowPub=1 to EditItem, one row at a time, and tracks
    ''' progress per row. The rows are live rows of DsLocal, so marking them published changes the
    ''' local dataset directly.
    ''' </summary>
    Private Sub Pub(ByVal TableName As String)
        LblProcess.Text = Messages.Publishing & "..."
        Progress.Value = 0

        Dim DS As New TelvoVan.DotNetHelp.DSLocal

        Dim DRList() As DataRow = DsLocal.Tables(TableName).Select("(AllowPub=1)")
        If DRList.Length > 0 Then
            Progress.Maximum = DRList.Length
            Progress.Value = 0
            Application.DoEvents()

            State.PubListItem = State.AddMessage("pub", Messages.Publishing, Messages.CheckAccess, UpdateState.msgType.Info)
            State.SetState("pub", UpdateState.State.executing)
            Application.DoEvents()

            For I As Integer = 0 To DRList.Length - 1
                ' Only non-null columns are sent, named by column Caption; the array grows by one
                ' per field. A row with 5 columns, 2 of them null, sends 3 fields.
                Dim Fields() As dotNetHelpService.DataField = Nothing
                For colNo As Integer = 0 To DRList(I).Table.Columns.Count - 1
                    If Not DRList(I).IsNull(colNo) Then
                        If Fields Is Nothing Then
                            ReDim Fields(0)
                        Else
                            ReDim Preserve Fields(Fields.Length)
                        End If
                        Fields(Fields.Length - 1) = New dotNetHelpService.DataField
                        Fields(Fields.Length - 1).Name = DRList(I).Table.Columns(colNo).Caption
                        Fields(Fields.Length - 1).Value = DRList(I).Item(colNo)
                    End If
                Next

                Try
                    Dim errDescr As dotNetHelpService.Result
                    ' While the server asks for authorization, a login dialog is shown and the
                    ' same row is sent again. Cancelling ends this Pub call only, so RunStep still
                    ' goes on to the next table and to Download.
                    While True
                        errDescr = DNHService.EditItem(TableName, Fields, GetUserTicket)
                        If errDescr.status = dotNetHelpService.status.authorizationRequaried Then
                            Dim LoginFrm As New frmLogin
                            If LoginFrm.ShowDialog <> DialogResult.OK Then
                                State.SetState("pub", Messages.Publishing, "Прервано", UpdateState.msgType.Pub, UpdateState.State.done)
                                Exit Sub
                            End If
                        Else
                            Exit While
                        End If
                    End While
                    checkResult(errDescr)

                    ' Clearing AllowPub keeps the row out of later selections; this is skipped
                    ' when anything in the Try throws.
                    DRList(I).Item("AllowPub") = 0
                    DRList(I).Item("WasPubed") = True

                Catch ex As Exception
                    ' A failed row is logged by its name, and the loop carries on with the next
                    ' row.
                    State.AddMessage("pub", DRList(I)("name"), Messages._Error & " - " & ex.Message, UpdateState.msgType.Update)
                End Try


                Progress.Value = I + 1
                ' Shows progress as "done из total", for example "3 из 10".
                State.PubListItem.SubItems(1).Text = Progress.Value & " из " & Progress.Maximum
                Application.DoEvents()
            Next
            State.SetState("pub", UpdateState.State.finished)
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Объект, ведущий журнал операций обновления и публикации
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents State As UpdateState

    ''' <summary>
    ''' Starts the request and returns at once; the work continues in DownLoadUpdateForTableCallback
    ''' and the download events.
    ''' </summary>
    Private Sub Download()
        BtnBack.Enabled = False
        LblProcess.Text = Messages.Down_Updating
        Progress.Value = 0

        State.DownloadsListItem = State.AddMessage("downloads", Messages.Down_Updating, Messages.Executing, UpdateState.msgType.Update)

        ' Each table sends its highest UpdateCode, presumably so the server can return only newer
        ' changes; the service object travels as the async state.
        DNHService.BeginGetUpdatesTable(ComputeUpdateCode("Documents"), _
                                        ComputeUpdateCode("Lang"), _
                                        ComputeUpdateCode("Keywords"), GetUserTicket, _
                    New AsyncCallback(AddressOf DownLoadUpdateForTableCallback), _
                    DNHService)
    End Sub

    ''' <summary>
    ''' Вычисляет последний UpdateCode в таблице
    ''' </summary>
    ''' <param name="tableName">Имя таблицы</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ComputeUpdateCode(ByVal tableName As String) As Integer
        ' For UpdateCode values 3, 7 and 12 this returns 12. An empty table, or one with only
        ' nulls, gives DBNull and so 0.
        Dim res As Object = DsLocal.Tables(tableName).Compute("max(UpdateCode)", "")
        If res Is DBNull.Value Then
            Return 0
        Else
            Return res
        End If
    End Function

    ''' <summary>
    ''' Метод обратного вызова: получает с сервера путь к пакету обновлений
    ''' и запускает его загрузку.
    ''' </summary>
    ''' <param name="ar">Результат асинхронного запроса к сервису</param>
    ''' <remarks></remarks>
    Public Sub DownLoadUpdateForTableCallback(ByVal ar As IAsyncResult)
        ' The callback may arrive on a worker thread, so it re-enters itself on the UI thread
        ' through Invoke before touching controls.
        If Me.InvokeRequired Then
            Me.Invoke(New AsyncCallback(AddressOf DownLoadUpdateForTableCallback), New Object() {ar})
        Else
            Try
                Dim Path As String = DNHService.EndGetUpdatesTable(ar)
                Dim Url As New Uri(DNHService.Url)
                ' The returned path is resolved against the service URL. A relative "files/u.gz"
                ' stays on the service host; a path whose scheme or host differs is rejected and
                ' ends up in the catch below.
                Dim DownUri As New Uri(Url, Path)
                If Not String.Equals(DownUri.Scheme, Url.Scheme, StringComparison.OrdinalIgnoreCase) OrElse _
                   Not String.Equals(DownUri.Authority, Url.Authority, StringComparison.OrdinalIgnoreCase) Then
                    Throw New InvalidOperationException(DownUri.AbsoluteUri)
                End If
                Dim DownPath As String = DownUri.AbsoluteUri
                Down = New CDownloadManager(DownPath)
                Down.Download()
            Catch ex As Exception
                ' Any failure in the request or the URL check marks the download as failed and
                ' gives back Back and Cancel.
                State.SetState("downloads", Messages.Down_Updating, Messages.NoConnect, UpdateState.msgType.Errors, UpdateState.State.haserror)
                BtnBack.Enabled = True
                BtnCancel.Enabled = True
            End Try
        End If
    End Sub

    Private Sub BtnForward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnForward.Click
        ' The button states set in ToStep keep CurStep within 0 to the last step.
        ToStep(CurStep + 1)
    End Sub

    Private Sub BtnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        ToStep(CurStep - 1)
    End Sub

    Private Sub LnkReg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LnkReg.LinkClicked
        Authorize()
    End Sub

    Private Sub Down_Progress(ByVal Value As Long, ByVal Maximum As Long) Handles Down.Progress
        ' Download events may come from another thread, so the handler re-runs itself on the
        ' control's thread.
        If Progress.InvokeRequired Then
            Progress.Invoke(New Down_ProgressHandler(AddressOf Down_Progress), Value, Maximum)
        Else
            ' Progress is kept in percent, so 512000 of 1024000 bytes shows 50. The "# ##0" space
            ' is a literal, so 1536000 bytes shows "1 500" kb.
            ' An unknown length (0) leaves the bar as it is.
            If Maximum > 0 Then Progress.Value = CInt(Value / Maximum * 100)
            LblProcess.Text = String.Format("Загрузка {0:# ##0} кб из {1:# ##0} кб", Value / 1024, Maximum / 1024)
        End If
    End Sub

    Private Delegate Sub Down_ProgressHandler(ByVal Value As Long, _
                                             ByVal Maximum As Long)

    Public Delegate Sub Down_StartDownloadingHandler(ByVal ByteLength As Long)


    ''' <summary>
    ''' ByteLength is not used; the bar is set to 100 because Down_Progress reports percent.
    ''' </summary>
    Private Sub Down_StartDownloading(ByVal ByteLength As Long) Handles Down.StartDownloading
        If Progress.InvokeRequired Then
            Progress.Invoke(New Down_StartDownloadingHandler(AddressOf Down_StartDownloading), ByteLength)
        Else
            Progress.Maximum = 100
        End If
    End Sub

    Public Delegate Sub StopDownloadingHandler( _
                                                ByVal e As _
                                                CDownloadManager.TDownloadResult)

    Private Sub Down_StopDownloading(ByVal e As _
            CDownloadManager.TDownloadResult) Handles Down.StopDownloading
        If Progress.InvokeRequired Then
            Dim DlgStop As New StopDownloadingHandler( _
                AddressOf Down_StopDownloading)
            ' передаём параметры делегату и нашей процедуре
            Progress.Invoke(DlgStop, e)
        Else

            ' On success the bytes are gzip-compressed UTF-8 XML of a DataSet. They are unpacked,
            ' read into a new DataSet, and each non-empty table is merged into the DsLocal table
            ' of the same name.
            If e.Complete Then
                Try
                    Dim DS As New DataSet
                    Dim mem As New System.IO.MemoryStream(e.FileBytes, False)
                    Dim gS As New System.IO.Compression.GZipStream(mem, System.IO.Compression.CompressionMode.Decompress)
                    Dim stm As New System.IO.StreamReader(gS, System.Text.Encoding.UTF8)
                    Dim xmlStr As String = stm.ReadToEnd
                    Dim stmstr As New IO.StringReader(xmlStr)
                    DS.ReadXml(stmstr)
                    stm.Close()
                    gS.Close()

                    For Each dt As DataTable In DS.Tables
                        If dt.Rows.Count > 0 Then
                            Dim UpDt As DataTable = DsLocal.Tables(dt.TableName)
                            ' With preserveChanges False, incoming values overwrite local values
                            ' of matching rows.
                            UpDt.Merge(dt, False)
                        End If
                    Next

                    State.SetState("downloads", Messages.Down_Updating, Messages.Down_Finished, UpdateState.msgType.Update, UpdateState.State.finished)
                Catch ex As Exception
                    ' Any failure in unpacking, parsing or merging is logged as a bad response;
                    ' tables merged before the failure stay merged.
                    State.SetState("downloads", Messages.Down_Updating, Messages.Down_BadRequest, UpdateState.msgType.Errors, UpdateState.State.haserror)
                End Try
            Else
                State.SetState("downloads", Messages.Down_Updating, Messages.Down_UpdatingFailed, UpdateState.msgType.Errors, UpdateState.State.haserror)
            End If
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Raised by the journal and also called directly from RunStep. Back is enabled only after
    ''' errors, so the user can return to step 1 and run again.
    ''' </summary>
    Private Sub State_OperationSuccess(ByVal hasErrors As Boolean) Handles State.OperationSuccess
        BtnCancel.Enabled = True
        BtnBack.Enabled = hasErrors
        LblProcess.Text = IIf(hasErrors, Messages.FinishedError, Messages.Finished)
        LblCaption.Text = Messages.Finish

        Progress.Value = Progress.Maximum
    End Sub

End Class
