' Runs a route calculation from a Windows form: it reads user settings from the controls, checks
' them, and then calls the admin web service (DCAdmin) to get user limits, road data and a
' calculation server. It then sends the CSV stops to the route service (DCService) and writes each
' stop back with its time and distance. Settings are loaded on start and saved on close. After
' each run, a timer counts down the user's required interval before the calculate button is
' enabled again. The shared CalcSettings.UseSsl flag and the user_ field are set in the click
' handler before DoCalc and the timer read them.
Imports ZaldeZa.PrivoVel.Utilities.CsvIO

Public Class MainForm

    ''' <summary>
    ''' Holds the last settings taken from the controls. It is rebuilt on each calculate click and
    ''' when the form closes.
    ''' </summary>
    Private userSettings_ As UserSettings
    ''' <summary>
    ''' Created anew on each calculate click. DoCalc fills in its UserInfo and last calculation
    ''' time, and the timer reads both to count down.
    ''' </summary>
    Private user_ As User

    ''' <summary>
    ''' Column layout of the input CSV: name, address, longitude, latitude.
    ''' </summary>
    Private Shared ReadOnly NameColumnIndex As Integer = 0
    Private Shared ReadOnly AddressColumnIndex As Integer = 1
    Private Shared ReadOnly LonColumnIndex As Integer = 2
    Private Shared ReadOnly LatColumnIndex As Integer = 3

    ''' <summary>
    ''' Each step appends to messages and returns early on failure, so the text shown always ends
    ''' with the step that stopped the run. Web errors and any other exception are caught and
    ''' reported as text instead of being thrown to the form.
    ''' </summary>
    Private Function DoCalc(userSettings As UserSettings) As String
        Dim messages As New System.Text.StringBuilder()

        Try
            Dim adminService As New DCAdmin.OBVILIO()
            adminService.Url = user_.AdminUrl

            ' The same environment object goes to every admin call below and is later changed into
            ' the route service environment.
            Dim adminEnviron = user_.GetAdminEnviron()

            Dim userInfo As New DCAdmin.UserInformation2()
            If Not adminService.GetUserInformation2(adminEnviron, userInfo) Then
                messages.AppendLine("ユーザー情報の取得に失敗しました。")
                Return messages.ToString()
            End If
            ' Kept on user_ because the point limit below and the timer's interval countdown both
            ' read it.
            user_.UserInfo = userInfo

            Dim nwInfos() As DCAdmin.NWInfo = Nothing
            If Not adminService.GetUsableNWInfos(adminEnviron, nwInfos) Then
                messages.AppendLine("計算用道路データの取得に失敗しました。")
                Return messages.ToString()
            End If

            ' The pattern picks one road dataset; when several match, the one with the highest
            ' NWID is used.
            Dim selectedNWInfo = SelectNwInfo(nwInfos, CalcSettings.NWIDPattern)
            If selectedNWInfo Is Nothing Then
                messages.AppendLine("利用可能な計算用道路データに指定のデータが含まれていません。")
                Return messages.ToString()
            End If
            messages.AppendLine("計算用道路データ: " + selectedNWInfo.Note)

            ' The WSURL, Host and Port of adminEnviron are read below only after this call
            ' succeeds.
            If Not adminService.GetUsableDCServer(adminEnviron, selectedNWInfo) Then
                messages.AppendLine("距離計算サーバーの情報取得に失敗しました。")
                Return messages.ToString()
            End If

            Dim dcwsService As New DCService.ACTDCWS()
            ' The server URL's protocol is set by UseSsl, which the click handler takes from the
            ' admin URL.
            dcwsService.Url = Utilities.ChangeProtocol(adminEnviron.WSURL, CalcSettings.UseSsl)
            messages.AppendLine("距離計算サーバー: " & dcwsService.Url & "(" & adminEnviron.Host + ":" + CStr(adminEnviron.Port) + ")")

            Dim dcwsEnviron = Utilities.GetDCServiceEnviron(adminEnviron)

            Dim csvRecords = ReadCsvFile(userSettings.InputFilePath)
            If csvRecords Is Nothing Then
                messages.AppendLine("入力ファイルの読み込みに失敗しました。")
                Return messages.ToString()
            End If

            ' The point limit from the user information is checked before anything is sent to the
            ' route service.
            If csvRecords.Length > user_.UserInfo.CalcRouteMaxLocs Then
                messages.AppendLine("計算可能な最大地点数は" + CStr(user_.UserInfo.CalcRouteMaxLocs) + "カ所です。")
                Return messages.ToString()
            End If

            Dim locs As DCService.Loc() = CreateLocations(csvRecords)

            Dim crParam As New DCService.CRParam With {
                .Datum = CalcSettings.Datum,
                .CoordinateFormat = CalcSettings.CoordinateFormat,
                .CalcKind = CalcSettings.CalcKind,
                .Transport = CalcSettings.Transport,
                .PntsOutput = CalcSettings.PntsOutput,
                .RnsOutput = CalcSettings.RnsOutput,
                .TrdsOutput = CalcSettings.TrdsOutput,
                .HighwayOutput = CalcSettings.HighwayOutput,
                .TollOutput = CalcSettings.TollOutput,
                .RouteKind = CalcSettings.RouteKind
            }

            Dim pnts() As DCService.Pnt = Nothing
            Dim rns() As DCService.Rn = Nothing
            Dim trds() As DCService.Trd = Nothing
            Dim nwInfo As DCService.NWInfo = Nothing
            Dim result As Integer = 0

            ' Both methods take the same parameters; the radio button selection decides which one
            ' runs.
            Select Case userSettings.CalcRouteMethod
                Case CalcSettings.CalcRouteMethod.CalcRoute
                    result = dcwsService.CalcRoute(dcwsEnviron, crParam, locs, pnts, rns, trds, nwInfo)
                Case CalcSettings.CalcRouteMethod.CalcOptRoute
                    result = dcwsService.CalcOptRoute(dcwsEnviron, crParam, locs, pnts, rns, trds, nwInfo)
            End Select
            ' Recorded whatever the result is, so the wait before the next run starts from this
            ' call.
            user_.UpdateLastDCTime()

            ' The run's summary totals are taken from the last stop's Time and Dist, or are 0 with
            ' no stops. Dist is divided by 1000 for kilometres, so 12345 is shown as 12.345.
            Dim allTime As Integer = If(locs.Length > 0, locs(locs.Length - 1).Time, 0)
            Dim allDist As Double = If(locs.Length > 0, locs(locs.Length - 1).Dist / 1000.0, 0.0)

            If result = 0 Then
                messages.AppendLine(String.Format("成功 所要時間 = {0}分 距離 = {1:0.000}km", allTime, allDist))
            Else
                messages.AppendLine("失敗")
                messages.AppendLine(dcwsService.GetDCWSMessage(dcwsEnviron, result))
            End If

            ' The output is written even when the calculation failed, so the file holds the stops
            ' with whatever Time and Dist they carry.
            If Not WriteLocs(userSettings.OutputFilePath, locs) Then
                messages.AppendLine("ファイルの書き込みに失敗しました。")
            End If
        Catch webEx As System.Net.WebException
            messages.AppendLine("通信エラーが発生しました。")
            messages.AppendLine(webEx.Message)
        Catch ex As Exception
            messages.AppendLine("計算中にエラーが発生しました。")
            messages.AppendLine(ex.Message)
        End Try

        Return messages.ToString()
    End Function

    ''' <summary>
    ''' The lambda stores DoCalc's messages in the captured local, which is returned after
    ''' ProgressDialog.Run comes back with the "計算中" caption.
    ''' </summary>
    Private Function DoWork(userSettings As UserSettings) As String
        Dim results = String.Empty
        ProgressDialog.Run(Sub() results = DoCalc(userSettings), "計算中")
        Return results
    End Function

    ''' <summary>
    ''' Matches the pattern against the NWID text and returns the largest matching NWID, or Nothing
    ''' if none match. Example: NWIDs 201, 305 and 310 with pattern "^3" give 310.
    ''' </summary>
    Private Shared Function SelectNwInfo(nwInfos() As DCAdmin.NWInfo, pattern As String) As DCAdmin.NWInfo
        Return nwInfos.Where(Function(nwInfo) System.Text.RegularExpressions.Regex.IsMatch(nwInfo.NWID.ToString(), pattern)).OrderByDescending(Function(nwInfo) nwInfo.NWID).FirstOrDefault()
    End Function

    ''' <summary>
    ''' Reads the whole file as Shift_JIS CSV. Any exception is swallowed and Nothing is returned,
    ''' which DoCalc reports as a read failure.
    ''' </summary>
    Private Shared Function ReadCsvFile(path As String) As CsvRecord()
        Dim csvRecords As CsvRecord() = Nothing

        Try
            Using streamReader As New System.IO.StreamReader(path, System.Text.Encoding.GetEncoding("shift_jis"))
                Using reader As New CsvReader(
                    streamReader,
                    False,
                    Delimiter.Comma,
                    QuotationMark.Double
                )
                    reader.RemoveEscapeDoubleQuotes = False
                    csvRecords = reader.ReadAllRecords()
                End Using
            End Using
        Catch
        End Try

        Return csvRecords
    End Function

    ''' <summary>
    ''' Builds one Loc per record in the same order, so output rows line up with input rows. An
    ''' empty record set gives an empty array.
    ''' </summary>
    Private Shared Function CreateLocations(records() As CsvRecord) As DCService.Loc()
        Dim locs(records.Length - 1) As DCService.Loc

        For i As Integer = 0 To locs.Length - 1
            locs(i) = New DCService.Loc()
            locs(i).Lon = records(i)(LonColumnIndex)
            locs(i).Lat = records(i)(LatColumnIndex)
            ' Tag keeps the name and address as two quoted CSV fields, so WriteLocs can write it
            ' unchanged as the first two columns. Name A and address B become "A","B".
            locs(i).Tag = """" + records(i)(NameColumnIndex) + """"
            locs(i).Tag += ",""" + records(i)(AddressColumnIndex) + """"
        Next

        Return locs
    End Function

    ''' <summary>
    ''' Overwrites the file in Shift_JIS with one row per stop: tag, lon, lat, time, and distance in
    ''' kilometres, all quoted. Returns False on any exception.
    ''' </summary>
    Private Shared Function WriteLocs(path As String, locs As DCService.Loc()) As Boolean
        Try
            Using streamWriter As New System.IO.StreamWriter(path, False, System.Text.Encoding.GetEncoding("shift_jis"))
                For i As Integer = 0 To locs.Length - 1
                    streamWriter.Write(locs(i).Tag)
                    streamWriter.Write(",""" + locs(i).Lon + """")
                    streamWriter.Write(",""" + locs(i).Lat + """")
                    streamWriter.Write(",""" + CStr(locs(i).Time) + """")
                    ' Dist 12345 is written as "12.345"; CStr uses the current culture's decimal
                    ' separator.
                    streamWriter.WriteLine(",""" + CStr(locs(i).Dist / 1000.0) + """")
                Next
            End Using
        Catch
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' The route method is CalcRoute when its radio button is checked and CalcOptRoute otherwise.
    ''' </summary>
    Private Function GetUserSettingsFromControls() As UserSettings
        Return New UserSettings With {
            .UserID = textBoxUserId.Text,
            .Password = textBoxPassword.Text,
            .AdminUrl = textBoxAdminServerUrl.Text,
            .InputFilePath = textBoxInputFilePath.Text,
            .OutputFilePath = textBoxOutputFilePath.Text,
            .CalcRouteMethod = If(radioButtonCalcRoute.Checked, CalcSettings.CalcRouteMethod.CalcRoute, CalcSettings.CalcRouteMethod.CalcOptRoute)
        }
    End Function

    ''' <summary>
    ''' The password is not written back to the controls, so it has to be typed in again in each
    ''' session.
    ''' </summary>
    Private Sub ApplyUserSettingsToControls(settings As UserSettings)
        textBoxUserId.Text = settings.UserID
        textBoxAdminServerUrl.Text = settings.AdminUrl
        textBoxInputFilePath.Text = settings.InputFilePath
        textBoxOutputFilePath.Text = settings.OutputFilePath
        radioButtonCalcOptRoute.Checked = (settings.CalcRouteMethod = CalcSettings.CalcRouteMethod.CalcOptRoute)
    End Sub

    ''' <summary>
    ''' Returns the old path unchanged if the dialog is cancelled. The dialog starts at the old file
    ''' only when that file exists.
    ''' </summary>
    Private Shared Function SelectInputFile(oldPath As String) As String
        Dim inputFilePath As String = oldPath

        Using openFileDialog As New OpenFileDialog()
            If System.IO.File.Exists(oldPath) Then
                openFileDialog.InitialDirectory = System.IO.Path.GetDirectoryName(oldPath)
                openFileDialog.FileName = System.IO.Path.GetFileName(oldPath)
            End If
            openFileDialog.Title = "入力ファイルの選択"
            openFileDialog.Filter = "CSVファイル (*.csv)|*.csv|全てのファイル (*.*)|*.*"
            If openFileDialog.ShowDialog() = DialogResult.OK Then
                inputFilePath = openFileDialog.FileName
            End If
        End Using

        Return inputFilePath
    End Function

    Private Shared Function SelectOutputFile(oldPath As String) As String
        Dim outputFilePath As String = oldPath

        Using saveFileDialog As New SaveFileDialog()
            If System.IO.File.Exists(oldPath) Then
                saveFileDialog.InitialDirectory = System.IO.Path.GetDirectoryName(oldPath)
                saveFileDialog.FileName = System.IO.Path.GetFileName(oldPath)
            End If
            saveFileDialog.Title = "出力ファイルの選択"
            saveFileDialog.Filter = "CSVファイル (*.csv)|*.csv|全てのファイル (*.*)|*.*"
            If saveFileDialog.ShowDialog() = DialogResult.OK Then
                outputFilePath = saveFileDialog.FileName
            End If
        End Using

        Return outputFilePath
    End Function

    ''' <summary>
    ''' Returns Nothing when the settings are usable; otherwise it returns all error lines joined
    ''' together.
    ''' </summary>
    Private Shared Function ValidateSettings(userID As String, password As String, adminUrl As String, inputFilePath As String, outputFilePath As String) As String
        Dim errorMessageBuilder As New System.Text.StringBuilder()

        If String.IsNullOrEmpty(userID) Then
            errorMessageBuilder.AppendLine("ユーザーIDが指定されていません。")
        End If

        If String.IsNullOrEmpty(password) Then
            errorMessageBuilder.AppendLine("パスワードが指定されていません。")
        End If

        If String.IsNullOrEmpty(adminUrl) Then
            errorMessageBuilder.AppendLine("管理サーバーURLが指定されていません。")
        End If

        Dim inputFileError = ValidateInputFilePath(inputFilePath)
        If inputFileError IsNot Nothing Then
            errorMessageBuilder.AppendLine(inputFileError)
        End If

        Dim outputFileError = ValidateOutputFilePath(outputFilePath)
        If outputFileError IsNot Nothing Then
            errorMessageBuilder.AppendLine(outputFileError)
        End If

        ' The overwrite prompt appears only after every other check has passed, so the user is not
        ' asked about a run that would be rejected anyway. Declining the prompt gives a non-empty
        ' message, which stops the run.
        If errorMessageBuilder.Length = 0 Then
            If ConfirmOverwrite(outputFilePath) Then
                Return Nothing
            End If
            errorMessageBuilder.AppendLine("指定された " + outputFilePath + " は既に存在します。")
        End If

        Return errorMessageBuilder.ToString()
    End Function

    Private Shared Function ValidateInputFilePath(value As String) As String
        If String.IsNullOrEmpty(value) Then
            Return "入力ファイルが指定されていません。"
        End If

        ' The catch turns a malformed path into a message instead of an exception.
        Try
            If Not System.IO.File.Exists(value) Then
                Return "指定された " + value + " が存在しません。"
            End If
        Catch
            Return "入力ファイルのパスが不正です。"
        End Try

        Return Nothing
    End Function

    Private Shared Function ValidateOutputFilePath(value As String) As String
        If String.IsNullOrEmpty(value) Then
            Return "出力ファイルが指定されていません。"
        End If

        Try
            ' A path with no folder part, such as out.csv, gives an empty directory name and is
            ' rejected, so a full path is required.
            Dim outputDirectoryPath As String = System.IO.Path.GetDirectoryName(value)
            If String.IsNullOrEmpty(outputDirectoryPath) Then
                Return "指定されたフォルダは存在しません。"
            End If
            If Not System.IO.Directory.Exists(outputDirectoryPath) Then
                Return "指定された " + outputDirectoryPath + " が存在しません。"
            End If
        Catch
            Return "出力ファイルのパスが不正です。"
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True when the file does not exist. The default button is No, so pressing Enter keeps
    ''' the file.
    ''' </summary>
    Private Shared Function ConfirmOverwrite(value As String) As Boolean
        If System.IO.File.Exists(value) Then
            If MessageBox.Show(value + " は既に存在しています。" + Environment.NewLine + "上書きしてよろしいですか？", "上書き確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' A positive count shows the padded countdown (7 becomes "07"), disables Calc and keeps the
    ''' timer running. Zero or less clears the label, enables Calc and stops the timer.
    ''' </summary>
    Private Sub UpdateWaitingTime(waitingSeconds As Long)
        Dim message As String = String.Empty

        If waitingSeconds > 0 Then
            message = String.Format("再計算可能まで {0:00} 秒", waitingSeconds)
        End If

        labelCountDown.Text = message
        buttonCalc.Enabled = (waitingSeconds <= 0)
        timerCalcWait.Enabled = (waitingSeconds > 0)
    End Sub

    ''' <summary>
    ''' When Load yields Nothing, fresh defaults are used and only the admin URL is filled in.
    ''' </summary>
    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        userSettings_ = UserSettings.Load(UserSettings.SettingFilePath)
        If userSettings_ Is Nothing Then
            userSettings_ = New UserSettings
            textBoxAdminServerUrl.Text = CalcSettings.DefaultAdminUrl
            Return
        End If

        ApplyUserSettingsToControls(userSettings_)
    End Sub

    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Settings are read from the controls at close, and a failed save is ignored so that
        ' closing always succeeds.
        userSettings_ = GetUserSettingsFromControls()

        Try
            userSettings_.Save(UserSettings.SettingFilePath)
        Catch
        End Try
    End Sub

    Private Sub buttonResetUrl_Click(sender As Object, e As EventArgs) Handles buttonResetUrl.Click
        textBoxAdminServerUrl.Text = CalcSettings.DefaultAdminUrl
    End Sub

    Private Sub buttonSelectInputFile_Click(sender As Object, e As EventArgs) Handles buttonSelectInputFile.Click
        textBoxInputFilePath.Text = SelectInputFile(textBoxInputFilePath.Text)
    End Sub

    Private Sub buttonSelectOutputFile_Click(sender As Object, e As EventArgs) Handles buttonSelectOutputFile.Click
        textBoxOutputFilePath.Text = SelectOutputFile(textBoxOutputFilePath.Text)
    End Sub

    ''' <summary>
    ''' Validation failures leave the button enabled. After a run, the button stays disabled until
    ''' the timer's first tick decides.
    ''' </summary>
    Private Sub buttonCalc_Click(sender As Object, e As EventArgs) Handles buttonCalc.Click
        userSettings_ = GetUserSettingsFromControls()

        Dim errorMessage = ValidateSettings(
            userSettings_.UserID,
            userSettings_.Password,
            userSettings_.AdminUrl,
            userSettings_.InputFilePath,
            userSettings_.OutputFilePath
        )
        If errorMessage IsNot Nothing Then
            textBoxResults.Text = errorMessage
            Return
        End If

        textBoxResults.Text = "計算中..."
        buttonCalc.Enabled = False

        ' The check is case-sensitive. It must run before User is built and DoCalc picks the
        ' server protocol.
        CalcSettings.UseSsl = userSettings_.AdminUrl.StartsWith("https")

        user_ = New User(userSettings_.UserID, userSettings_.Password, userSettings_.AdminUrl, CalcSettings.UseSsl)
        textBoxResults.Text = DoWork(userSettings_)
        ' Started after every run; each tick then re-enables the button or keeps counting.
        timerCalcWait.Start()
    End Sub

    Private Sub buttonExit_Click(sender As Object, e As EventArgs) Handles buttonExit.Click
        Close()
    End Sub

    Private Sub linkLabelManual_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkLabelManual.LinkClicked
        ' Any failure to open the guide is ignored.
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono's shell execute does not hand a document to the desktop's opener.
                System.Diagnostics.Process.Start("xdg-open", """" & UserSettings.UsersGuideFilePath & """")
            Else
                System.Diagnostics.Process.Start(UserSettings.UsersGuideFilePath)
            End If
        Catch
        End Try
    End Sub

    Private Sub timerCalcWait_Tick(sender As Object, e As EventArgs) Handles timerCalcWait.Tick
        ' Without user information, for example when its fetch failed, there is no interval to
        ' wait, so the button is enabled at once.
        If user_.UserInfo Is Nothing Then
            UpdateWaitingTime(-1)
            Return
        End If

        ' Remaining time is the interval minus the whole seconds since the last calculation. With
        ' an interval of 60 and 15 seconds passed, 45 is shown.
        Dim passedSeconds As Long = CLng((Date.Now - user_.LastDCTime).TotalSeconds)
        Dim remainingSeconds As Long = user_.UserInfo.CalcInterval - passedSeconds
        UpdateWaitingTime(remainingSeconds)
    End Sub

End Class
