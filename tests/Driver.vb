Imports System.IO
Imports System.Threading

''' <summary>
''' Starts the stand-in service for the whole run, and drives MainForm as a user does.
''' </summary>
<SetUpFixture>
Public Class Driver
    Public Const AdminUrl As String = "http://127.0.0.1/dcadmin/admin.asmx"

    Private Shared server_ As DistCalcServer.Server

    <OneTimeSetUp>
    Public Sub StartServer()
        server_ = New DistCalcServer.Server("http://127.0.0.1:80/", Path.Combine(TestContext.CurrentContext.TestDirectory, "DistCalcData.xml"))
        server_.Start()
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        server_.Stop()
    End Sub

    Public Shared Function OpenMainForm() As ZaldeZa.MainForm
        Dim form As New ZaldeZa.MainForm()
        form.Show()
        Return form
    End Function

    Public Shared Function Find(Of T As Control)(form As Form, name As String) As T
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Answers the next dialog that opens over MainForm (a file dialog or a message box) from a
    ''' timer on the UI thread, while the program waits in ShowDialog.
    ''' </summary>
    Public Shared Sub AnswerNextDialog(answer As Action(Of Form))
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.OfType(Of Form)().ToList().FirstOrDefault(Function(f) Not TypeOf f Is ZaldeZa.MainForm)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Pumps the message loop until the condition holds or the seconds run out.
    ''' </summary>
    Public Shared Function WaitFor(condition As Func(Of Boolean), seconds As Double) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < limit
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return condition()
    End Function

    Public Shared Function TempFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ZaldeZa.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Class
