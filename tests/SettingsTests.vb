Imports System.IO
Imports ZaldeZa

<TestFixture, Apartment(System.Threading.ApartmentState.STA)>
Public Class SettingsTests

    <SetUp>
    Public Sub DeleteSettings()
        ' Removing the saved settings file before each test makes every new MainForm start from
        ' defaults.
        File.Delete(UserSettings.SettingFilePath)
    End Sub

    <Test>
    Public Sub StartWithoutAndWithSavedSettings()
        Dim first = Driver.OpenMainForm()
        ' With no saved settings, the admin URL box starts with CalcSettings.DefaultAdminUrl.
        Assert.That(Driver.Find(Of TextBox)(first, "textBoxAdminServerUrl").Text, [Is].EqualTo(CalcSettings.DefaultAdminUrl))
        Driver.Find(Of TextBox)(first, "textBoxUserId").Text = "user01"
        Driver.Find(Of TextBox)(first, "textBoxPassword").Text = "pass01"
        Driver.Find(Of TextBox)(first, "textBoxAdminServerUrl").Text = Driver.AdminUrl
        Driver.Find(Of TextBox)(first, "textBoxInputFilePath").Text = "/data/in.csv"
        Driver.Find(Of TextBox)(first, "textBoxOutputFilePath").Text = "/data/out.csv"
        Driver.Find(Of RadioButton)(first, "radioButtonCalcOptRoute").Checked = True
        ' Closing the form saves the settings, and the second form reads them back.
        first.Close()

        Dim second = Driver.OpenMainForm()
        Assert.That(Driver.Find(Of TextBox)(second, "textBoxUserId").Text, [Is].EqualTo("user01"))
        ' Every other field is restored, but the password box comes back empty.
        Assert.That(Driver.Find(Of TextBox)(second, "textBoxPassword").Text, [Is].Empty)
        Assert.That(Driver.Find(Of TextBox)(second, "textBoxAdminServerUrl").Text, [Is].EqualTo(Driver.AdminUrl))
        Assert.That(Driver.Find(Of TextBox)(second, "textBoxInputFilePath").Text, [Is].EqualTo("/data/in.csv"))
        Assert.That(Driver.Find(Of TextBox)(second, "textBoxOutputFilePath").Text, [Is].EqualTo("/data/out.csv"))
        Assert.That(Driver.Find(Of RadioButton)(second, "radioButtonCalcOptRoute").Checked, [Is].True)
        second.Dispose()
    End Sub

    <Test>
    Public Sub ExitButtonSavesSettingsWithoutPassword()
        Dim form = Driver.OpenMainForm()
        Driver.Find(Of TextBox)(form, "textBoxUserId").Text = "user01"
        Driver.Find(Of TextBox)(form, "textBoxPassword").Text = "secret-pass"
        Driver.Find(Of TextBox)(form, "textBoxInputFilePath").Text = "/data/stops.csv"
        ' The exit button saves the settings and disposes the form.
        Driver.Find(Of Button)(form, "buttonExit").PerformClick()

        Dim saved As String = File.ReadAllText(UserSettings.SettingFilePath)
        Assert.That(form.IsDisposed, [Is].True)
        ' Fields left untouched are saved with their defaults: the default admin URL and the
        ' CalcRoute mode.
        Assert.That(saved, Does.Contain("user01").And.Contain("/data/stops.csv").And.Contain(CalcSettings.DefaultAdminUrl).And.Contain("CalcRoute"))
        ' The password typed on the form must not appear anywhere in the saved file.
        Assert.That(saved, Does.Not.Contain("secret-pass"))
    End Sub

    <Test>
    Public Sub ResetButtonRestoresDefaultAdminUrl()
        Dim form = Driver.OpenMainForm()
        Driver.Find(Of TextBox)(form, "textBoxAdminServerUrl").Text = "http://elsewhere.example/admin.asmx"
        ' Reset replaces whatever URL was typed with CalcSettings.DefaultAdminUrl.
        Driver.Find(Of Button)(form, "buttonResetUrl").PerformClick()
        Assert.That(Driver.Find(Of TextBox)(form, "textBoxAdminServerUrl").Text, [Is].EqualTo(CalcSettings.DefaultAdminUrl))
        form.Dispose()
    End Sub
End Class
