''' <summary>The options dialog (issue 4).</summary>
Public Class OptionTests

    <Fact>
    Public Sub OptionsAreSavedAndShownAgain()
        Using form As Form1 = NewForm1(Server("Alpha", isDefault:=True))
            form.Show()

            ' The handler runs once on the dialog the click opens. Save closes it, so only its
            ' title is collected.
            Dim titles As List(Of String) = Windows(Sub() Click(form.LinkOption),
                Sub(window)
                    Dim dialog As AppOption = DirectCast(window, AppOption)
                    ' The config has no AppSetting element, yet the dialog opens with empty
                    ' fields.
                    Assert.Equal("", dialog.TextBoxL2ExecutablePath.Text)
                    dialog.TextBoxL2ExecutablePath.Text = "/opt/l2/lineage2.exe"
                    dialog.TextBoxL2UpdaterPath.Text = "/opt/l2/updater.exe"
                    dialog.CheckBoxMinimizeOnConnect.Checked = True
                    dialog.CheckBoxAutoConnect.Checked = True
                    ' Saving writes a new AppSetting element where none existed before.
                    Click(dialog.LinkSave)
                End Sub)

            Assert.Equal({"Option"}, titles)
            Dim saved As Xml.XmlNode = SavedConfig(form).SelectSingleNode("//AppSetting")
            Assert.Equal("/opt/l2/lineage2.exe", saved("L2ExecutablePath").InnerText)
            Assert.Equal("/opt/l2/updater.exe", saved("L2UpdaterPath").InnerText)
            ' Booleans are saved as lowercase XML text.
            Assert.Equal("true", saved("MinimizeOnConnect").InnerText)
            Assert.Equal("true", saved("AutoConnect").InnerText)

            ' Reopening shows the saved values. Close without Save leaves the config as it is.
            Windows(Sub() Click(form.LinkOption),
                Sub(window)
                    Dim dialog As AppOption = DirectCast(window, AppOption)
                    Assert.Equal("/opt/l2/lineage2.exe", dialog.TextBoxL2ExecutablePath.Text)
                    Assert.Equal("/opt/l2/updater.exe", dialog.TextBoxL2UpdaterPath.Text)
                    Assert.True(dialog.CheckBoxMinimizeOnConnect.Checked AndAlso dialog.CheckBoxAutoConnect.Checked)
                    dialog.Close()
                End Sub)
        End Using
    End Sub

End Class
