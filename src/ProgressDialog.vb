''' <summary>
''' 指定処理実行時に表示するモーダレスダイアログ
''' </summary>
Public Class ProgressDialog
    ''' <summary>
    ''' runの内で子タスクを実行中の場合true.
    ''' </summary>
    Private isRunning_ As Boolean

    ''' <summary>
    ''' ProgressDialogを作る
    ''' </summary>
    ''' <param name="message">表示メッセージ</param>
    Private Sub New(ByVal message As String)
        InitializeComponent()
        labelMessage.Text = message
    End Sub

    ''' <summary>
    ''' 指定処理実行中にモーダレスダイアログを表示する
    ''' </summary>
    ''' <param name="action">実行したい処理</param>
    ''' <param name="message">表示メッセージ</param>
    Public Shared Sub Run(ByVal action As Action, ByVal message As String)
        Using dialog As New ProgressDialog(message)
            'ダイアログの Owner を設定しない事。Owner を設定すると他のプロセスを実行できない。
            Dim uiScheduler As TaskScheduler = TaskScheduler.FromCurrentSynchronizationContext()
            ' The continuation runs on the UI thread whether action completed or threw. It is
            ' posted to the message loop, so Close runs only once ShowDialog is pumping. What action
            ' threw is passed on to the continuation and thrown from Run once the dialog has closed.
            Dim closing As Task = Task.Factory.StartNew(Sub()
                                      dialog.isRunning_ = True
                                      action.Invoke()
                                  End Sub).ContinueWith(Sub(worker)
                                                            ' The flag must be cleared before Close; otherwise
                                                            ' FormClosing cancels the close and ShowDialog never
                                                            ' returns.
                                                            dialog.isRunning_ = False
                                                            dialog.Close()
                                                            worker.GetAwaiter().GetResult()
                                                        End Sub, uiScheduler)
            dialog.ShowDialog()
            closing.GetAwaiter().GetResult()
        End Using
    End Sub

    Private Sub ProgressDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = isRunning_ 'ダイアログのクローズボタンを無効にする。
    End Sub
End Class
