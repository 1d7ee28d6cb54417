Imports System.IO
Imports System.Text

<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class CalcTests
    ''' <summary>
    ''' Every input file is written in Shift_JIS and every output file is read back in Shift_JIS, so
    ''' the Japanese names and addresses in the expected lines only match if the program reads and
    ''' writes the same encoding.
    ''' </summary>
    Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("shift_jis")

    ' Four stops in Tokyo. In file order the legs are 6087 m, 7620 m and 10140 m; from the first
    ' stop the shortest order is 東京駅, 上野駅, 新宿駅, 品川駅.
    Private Shared ReadOnly Stops As String() = {
        """東京駅"",""東京都千代田区丸の内1丁目"",139.7671,35.6812",
        """新宿駅"",""東京都新宿区新宿3丁目"",139.7005,35.6896",
        """品川駅"",""東京都港区高輪3丁目"",139.7387,35.6285",
        """上野駅"",""東京都台東区上野7丁目"",139.7774,35.7141"}

    ''' <summary>
    ''' Set before each test by MakeFolder to a new, empty folder, so in.csv and out.csv never carry
    ''' over from an earlier test.
    ''' </summary>
    Private folder_ As String

    <SetUp>
    Public Sub MakeFolder()
        folder_ = Driver.TempFolder()
    End Sub

    <TearDown>
    Public Sub CloseForms()
        ' ToList takes a copy first, because disposing a form removes it from
        ' Application.OpenForms while the loop is still walking it.
        For Each form In Application.OpenForms.OfType(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Always writes to the same in.csv in the test's folder, so a second call overwrites the first
    ''' input.
    ''' </summary>
    Private Function WriteInput(ParamArray lines As String()) As String
        Dim inputPath As String = Path.Combine(folder_, "in.csv")
        File.WriteAllLines(inputPath, lines, ShiftJis)
        Return inputPath
    End Function

    Private Function OutputPath() As String
        Return Path.Combine(folder_, "out.csv")
    End Function

    ''' <summary>
    ''' Types every field as a user would and picks the mode with the two radio buttons; nothing
    ''' runs until Calc clicks the button.
    ''' </summary>
    Private Shared Function Fill(userId As String, password As String, adminUrl As String, inputPath As String, outputPath As String, Optional optimize As Boolean = False) As ZaldeZa.MainForm
        Dim form = Driver.OpenMainForm()
        Driver.Find(Of TextBox)(form, "textBoxUserId").Text = userId
        Driver.Find(Of TextBox)(form, "textBoxPassword").Text = password
        Driver.Find(Of TextBox)(form, "textBoxAdminServerUrl").Text = adminUrl
        Driver.Find(Of TextBox)(form, "textBoxInputFilePath").Text = inputPath
        Driver.Find(Of TextBox)(form, "textBoxOutputFilePath").Text = outputPath
        Driver.Find(Of RadioButton)(form, If(optimize, "radioButtonCalcOptRoute", "radioButtonCalcRoute")).Checked = True
        Return form
    End Function

    Private Shared Function Calc(form As ZaldeZa.MainForm) As String
        ' PerformClick runs the whole click handler before it returns, so the results box already
        ' holds this run's report when it is read.
        Driver.Find(Of Button)(form, "buttonCalc").PerformClick()
        Return Driver.Find(Of TextBox)(form, "textBoxResults").Text
    End Function

    ''' <summary>
    ''' Run is only for one-shot cases; tests that need the form again, or need a dialog answered
    ''' first, call Fill and Calc themselves.
    ''' </summary>
    Private Function Run(userId As String, password As String, lines As String(), Optional adminUrl As String = Driver.AdminUrl) As String
        Return Calc(Fill(userId, password, adminUrl, WriteInput(lines), OutputPath()))
    End Function

    <Test>
    Public Sub RouteInFileOrder()
        Dim results As String = Run("user01", "pass01", Stops)

        Assert.That(results, Does.Contain("計算用道路データ: 道路データ 2024年4月版"))
        Assert.That(results, Does.Contain("距離計算サーバー: http://127.0.0.1/dcws/dcws.asmx(127.0.0.1:80)"))
        Assert.That(results, Does.Contain("成功 所要時間 = 40分 距離 = 23.847km"))
        ' The last two columns are running totals of minutes and kilometres, starting at 0 at the
        ' first stop. For example, 6087 m plus 7620 m gives 13.707 km at 品川駅, and adding 10140 m
        ' gives the 23.847 km total that the results box reports.
        Assert.That(File.ReadAllLines(OutputPath(), ShiftJis), [Is].EqualTo({
            """東京駅"",""東京都千代田区丸の内1丁目"",""139.7671"",""35.6812"",""0"",""0""",
            """新宿駅"",""東京都新宿区新宿3丁目"",""139.7005"",""35.6896"",""10"",""6.087""",
            """品川駅"",""東京都港区高輪3丁目"",""139.7387"",""35.6285"",""23"",""13.707""",
            """上野駅"",""東京都台東区上野7丁目"",""139.7774"",""35.7141"",""40"",""23.847"""}))
    End Sub

    <Test>
    Public Sub ShortestRoundKeepsFirstStopAndReorders()
        Dim form = Fill("user01", "pass01", Driver.AdminUrl, WriteInput(Stops), OutputPath(), optimize:=True)
        Dim results As String = Calc(form)

        ' The reordered round is 18.854 km, shorter than the 23.847 km in file order, and the
        ' first stop stays at the front.
        Assert.That(results, Does.Contain("成功 所要時間 = 31分 距離 = 18.854km"))
        ' Only the first field of each line is compared, because the distances and times depend on
        ' the new order.
        Dim names = File.ReadAllLines(OutputPath(), ShiftJis).Select(Function(line) line.Split(","c)(0)).ToArray()
        Assert.That(names, [Is].EqualTo({"""東京駅""", """上野駅""", """新宿駅""", """品川駅"""}))
    End Sub

    <Test>
    Public Sub ChecksListMissingInputsAndNothingRuns()
        Dim form = Fill("", "", "", "", "")
        Dim results As String = Calc(form)
        ' An empty form gets one message for each of the five inputs in a single pass, rather than
        ' stopping at the first missing one.
        Assert.That(results, Does.Contain("ユーザーIDが指定されていません。").And.Contain("パスワードが指定されていません。").And.Contain("管理サーバーURLが指定されていません。").And.Contain("入力ファイルが指定されていません。").And.Contain("出力ファイルが指定されていません。"))
        ' Failed checks leave the button enabled, unlike a successful run, which disables it until
        ' the countdown ends.
        Assert.That(Driver.Find(Of Button)(form, "buttonCalc").Enabled, [Is].True)

        Dim missingInput As String = Path.Combine(folder_, "none.csv")
        Dim missingFolder As String = Path.Combine(folder_, "nofolder")
        ' The output folder does not exist here, so the message names the folder rather than the
        ' out.csv path.
        results = Calc(Fill("user01", "pass01", Driver.AdminUrl, missingInput, Path.Combine(missingFolder, "out.csv")))
        Assert.That(results, Does.Contain("指定された " & missingInput & " が存在しません。").And.Contain("指定された " & missingFolder & " が存在しません。"))
        ' This form is new and the password is filled in, so no password message may appear.
        Assert.That(results, Does.Not.Contain("パスワード"))
    End Sub

    <Test>
    Public Sub ExistingOutputFileIsOverwrittenOnlyAfterYes()
        File.WriteAllText(OutputPath(), "old")
        Dim form = Fill("user01", "pass01", Driver.AdminUrl, WriteInput(Stops), OutputPath())
        ' The answer has to be queued before the click, because Calc blocks inside the overwrite
        ' prompt until the timer answers it.
        Driver.AnswerNextDialog(Sub(box) box.DialogResult = DialogResult.No)
        Dim results As String = Calc(form)
        Assert.That(results, Does.Contain("指定された " & OutputPath() & " は既に存在します。"))
        ' Answering No leaves the old file untouched and reports that it already exists.
        Assert.That(File.ReadAllText(OutputPath()), [Is].EqualTo("old"))

        Driver.AnswerNextDialog(Sub(box) box.DialogResult = DialogResult.Yes)
        results = Calc(form)
        Assert.That(results, Does.Contain("成功"))
        ' Four stops give four output lines, and no header line.
        Assert.That(File.ReadAllLines(OutputPath(), ShiftJis), Has.Length.EqualTo(4))
    End Sub

    <Test>
    Public Sub WaitCountsDownAndEnablesCalcAgain()
        ' The user "small" is limited to two stops (see RouteErrorPaths), so only the first two
        ' are used.
        Dim form = Fill("small", "pass03", Driver.AdminUrl, WriteInput(Stops.Take(2).ToArray()), OutputPath())
        Assert.That(Calc(form), Does.Contain("成功"))
        Dim button = Driver.Find(Of Button)(form, "buttonCalc")
        Dim label = Driver.Find(Of Label)(form, "labelCountDown")
        Assert.That(button.Enabled, [Is].False)

        Assert.That(Driver.WaitFor(Function() label.Text <> "", 3), [Is].True)
        ' The countdown shows a two-digit number of seconds, expected here to be between 01 and
        ' 03.
        Assert.That(label.Text, Does.Match("^再計算可能まで 0[1-3] 秒$"))
        Assert.That(button.Enabled, [Is].False)
        ' Allows 6 seconds for the countdown to run out and the button to come back.
        Assert.That(Driver.WaitFor(Function() button.Enabled, 6), [Is].True)
        Assert.That(label.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub RouteErrorPaths()
        Assert.That(Run("user01", "wrong", Stops), Does.Contain("ユーザー情報の取得に失敗しました。"))
        Assert.That(Run("walker", "pass02", Stops), Does.Contain("利用可能な計算用道路データに指定のデータが含まれていません。"))
        ' Three stops exceed this user's limit of two, so the run is refused before any success
        ' message.
        Assert.That(Run("small", "pass03", Stops.Take(3).ToArray()), Does.Contain("計算可能な最大地点数は2カ所です。").And.Not.Contain("成功"))
        ' The second field opens a quote that never closes, so reading the input fails.
        Assert.That(Run("user01", "pass01", {"""東京駅"",""未閉じの引用符,139.7671,35.6812"}), Does.Contain("入力ファイルの読み込みに失敗しました。"))
        Assert.That(Run("user01", "pass01", Stops, "http://127.0.0.2/dcadmin/admin.asmx"), Does.Contain("通信エラーが発生しました。"))
        ' The port is written with a letter O, so the address is not a valid URL, and the report
        ' starts with the general calculation-error message.
        Assert.That(Run("user01", "pass01", Stops, "http://127.0.0.1:8O/dcadmin/admin.asmx"), Does.StartWith("計算中にエラーが発生しました。"))
        ' An exception thrown by the work passed to ProgressDialog.Run reaches the caller
        ' unchanged.
        Assert.Throws(Of IOException)(Sub() ZaldeZa.ProgressDialog.Run(Sub() Throw New IOException(), "計算中"))

        ' A latitude that is not a number makes the run fail, yet the output file is still written
        ' with zero time and distance for every stop.
        Dim results As String = Run("user01", "pass01", {Stops(0), """どこか"",""住所不明"",139.7,north"})
        Assert.That(results, Does.Contain("失敗" & Environment.NewLine & "経度・緯度が正しくない地点があります。"))
        Assert.That(File.ReadAllLines(OutputPath(), ShiftJis), [Is].EqualTo({
            """東京駅"",""東京都千代田区丸の内1丁目"",""139.7671"",""35.6812"",""0"",""0""",
            """どこか"",""住所不明"",""139.7"",""north"",""0"",""0"""}))
    End Sub
End Class
