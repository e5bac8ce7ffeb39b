''' <summary>
''' Main form that, on load, calls Translator.Translation.Read, lists each key of
''' Translator.Translation in the list box lb, and calls Translate on itself; the language buttons
''' pass a fixed key string to Translate both with and without this form.
''' </summary>
Public Class frmMain

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shows the shared field's current value, which any code can reassign.
        MsgBox(Messages.MyFirstMessage)
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub btnGerman_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerman.Click
        NLocalizer.Translator.Translate("Deutsch", Me)
        NLocalizer.Translator.Translate("Deutsch")

    End Sub

    Private Sub btnEnglish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnglish.Click
        NLocalizer.Translator.Translate("English", Me)
        NLocalizer.Translator.Translate("English")
    End Sub

    Private Sub frmMain_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        NLocalizer.Translator.Translation.Read()

        ' Keys are added in enumeration order, so the list follows the collection's order.
        For Each kvp As KeyValuePair(Of String, NLocalizer.TranslationClasses) In NLocalizer.Translator.Translation
            lb.Items.Add(kvp.Key)
        Next

        NLocalizer.Translator.Translate(Me)
    End Sub
End Class
