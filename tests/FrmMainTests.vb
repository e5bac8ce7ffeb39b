Imports System.Windows.Forms
Imports NLocalizerTest
Imports Xunit

' Translator's state is Shared: each test makes the language it needs current first.
Public Class FrmMainTests

    ''' <summary>
    ''' Gathers the form's texts and the Shared message in one fixed order, so a single array
    ''' comparison checks every translated string at once.
    ''' </summary>
    Private Shared Function Texts(form As frmMain) As String()
        Return {form.Text, form.Label1.Text, form.Button1.Text, form.Button2.Text, form.Label2.Text,
                form.DateiToolStripMenuItem.Text, form.OeffnenToolStripMenuItem.Text, form.SpeichernToolStripMenuItem.Text,
                form.BeendenToolStripMenuItem.Text, form.InfoToolStripMenuItem.Text, form.UeberToolStripMenuItem.Text,
                Messages.MyFirstMessage}
    End Function

    <Fact>
    Public Sub StartListsLanguagesAndShowsCurrentOne()
        ' Translate(language) stores the language as current before the form is built, so the
        ' asserts do not depend on what earlier tests left in Translator's Shared state.
        NLocalizer.Translator.Translate("English")
        Using form As New frmMain()
            form.Show()
            ' Expected in the ordinal file-name order that Translation.Read sorts the .lang files
            ' into.
            Assert.Equal({"Deutsch", "English"}, form.lb.Items.Cast(Of String)())
            Assert.Equal("Language: English", form.Label2.Text)
            Assert.Equal("NLocalizer Test", form.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageButtonsSwitchAllTexts()
        Using form As New frmMain()
            form.Show()
            ' Switching both ways on one form shows every text is overwritten, not only set once.
            form.btnEnglish.PerformClick()
            Assert.Equal({"NLocalizer Test", "This is a label", "And a button", "Quit", "Language: English",
                          "&File", "&Open", "&Save", "&Quit", "&Help", "&About", "My first message"}, Texts(form))
            form.btnGerman.PerformClick()
            Assert.Equal({"NLocalizer-Test", "Das ist ein Label", "Und ein Knopf", "Beenden", "Sprache: Deutsch",
                          "&Datei", "Ö&ffnen", "&Speichern", "&Beenden", "&Info", "Ü&ber", "Meine erste Nachricht"}, Texts(form))
        End Using
    End Sub

    <Fact>
    Public Sub Button1ShowsMessageInChosenLanguage()
        Using form As New frmMain()
            form.Show()
            form.btnGerman.PerformClick()
            Dim shown As String = Nothing
            ' MsgBox is modal: a timer reads the message box that Mono shows, then closes it.
            Dim timer As New Timer() With {.Interval = 100}
            ' While Button1's click waits in the modal box, this tick runs in that box's message
            ' loop and picks the open form that is not the main one.
            AddHandler timer.Tick, Sub()
                                       Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                                       If box Is Nothing Then Return
                                       timer.Stop()
                                       ' The box exposes its text only through this non-public
                                       ' field, read by reflection.
                                       shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                       box.Close()
                                   End Sub
            ' Started before the click, because the click returns only after the box is closed.
            timer.Start()
            form.Button1.PerformClick()
            Assert.Equal("Meine erste Nachricht", shown)
        End Using
    End Sub

    <Fact>
    Public Sub Button2AndBeendenCloseTheForm()
        Dim form As New frmMain()
        form.Show()
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
        form = New frmMain()
        form.Show()
        form.BeendenToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub UnknownMembersAndLanguagesChangeNothing()
        Dim file As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Testsprache.lang")
        ' Each section mixes an unknown member and a known one, and the empty line has no '=', so
        ' Read skips it; SetText returns quietly on the unknown names.
        IO.File.WriteAllLines(file, {"[frmMain]", "", "NoSuchLabel.Text=x", "Label1.Text=Geprüft",
                                     "[Messages]", "NoSuchMessage=x", "MyFirstMessage=Testnachricht"})
        Try
            Using form As New frmMain()
                form.Show()
                form.btnGerman.PerformClick()
                NLocalizer.Translator.Translate("Testsprache", form)
                NLocalizer.Translator.Translate("Testsprache")
                Assert.Equal("Geprüft", form.Label1.Text)
                ' Label2 keeps its German text because the test language lists no entry for it.
                Assert.Equal("Sprache: Deutsch", form.Label2.Text)
                Assert.Equal("Testnachricht", Messages.MyFirstMessage)
                ' An unknown language is found in neither overload, so nothing changes, though
                ' Translate(language) still makes it current.
                NLocalizer.Translator.Translate("Klingonisch", form)
                NLocalizer.Translator.Translate("Klingonisch")
                Assert.Equal("Geprüft", form.Label1.Text)
                Assert.Equal("Testnachricht", Messages.MyFirstMessage)
            End Using
        Finally
            IO.File.Delete(file)
            ' Reread after deleting the file so later tests no longer see the test language.
            NLocalizer.Translator.Translation.Read()
        End Try
    End Sub
End Class
