Imports System.IO
Imports System.Reflection

<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class ManualTests

    <Test>
    Public Sub LinkOpensTheUsersGuideBesideTheExe()
        ' A stand-in for the desktop's opener (xdg-open) that records the file it is asked to open.
        Dim folder As String = Driver.TempFolder()
        Dim opened As String = Path.Combine(folder, "opened.txt")
        Dim opener As String = Path.Combine(folder, "xdg-open")
        ' The script writes its first argument, with no newline, to opened.txt, so the test can
        ' see which path it was asked to open.
        File.WriteAllText(opener, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & opened & "'" & vbLf)
        Process.Start("chmod", "+x " & opener).WaitForExit()
        ' Putting the folder first on PATH makes this script the xdg-open that gets found.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim form = Driver.OpenMainForm()
        Dim link = Driver.Find(Of LinkLabel)(form, "linkLabelManual")
        ' OnLinkClicked is protected, so it is called through reflection to act as a click on the
        ' first link.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})

        Dim guide As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "サンプルツール・ユーザーズガイド.pdf")
        ' Waits up to 10 seconds, because the opener runs as a separate process.
        Assert.That(Driver.WaitFor(Function() File.Exists(opened), 10), [Is].True)
        Assert.That(File.ReadAllText(opened), [Is].EqualTo(guide))
        ' The guide must really be a PDF, checked by its opening "%PDF-" bytes.
        Assert.That(File.ReadAllBytes(guide).Take(5), [Is].EqualTo(Text.Encoding.ASCII.GetBytes("%PDF-")))
        form.Dispose()
    End Sub
End Class
