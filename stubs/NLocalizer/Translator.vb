' Stands in for the NLocalizer translation library, which no registry serves: it holds only
' the members that frmMain calls, and reads the texts from the *.lang files beside the program.
Imports System.IO
Imports System.Reflection

Namespace NLocalizer

    ''' <summary>One language's texts: class name -> (member path -> text).</summary>
    Public Class TranslationClasses
        Inherits Dictionary(Of String, Dictionary(Of String, String))
    End Class

    ''' <summary>Language name -> its texts.</summary>
    Public Class Translation
        Inherits Dictionary(Of String, TranslationClasses)

        ''' <summary>Reads every *.lang file in the program's folder, in name order; the file name is the language.</summary>
        Public Sub Read()
            Clear()
            Dim files As String() = Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.lang")
            Array.Sort(files, StringComparer.Ordinal)
            For Each file As String In files
                Dim classes As New TranslationClasses()
                Dim texts As Dictionary(Of String, String) = Nothing
                For Each line As String In System.IO.File.ReadAllLines(file, System.Text.Encoding.UTF8)
                    If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                        texts = New Dictionary(Of String, String)()
                        classes(line.Substring(1, line.Length - 2)) = texts
                    ElseIf texts IsNot Nothing AndAlso line.Contains("=") Then
                        texts(line.Substring(0, line.IndexOf("="c))) = line.Substring(line.IndexOf("="c) + 1)
                    End If
                Next
                Me(Path.GetFileNameWithoutExtension(file)) = classes
            Next
        End Sub
    End Class

    Public Class Translator

        Public Shared Translation As New Translation()

        Private Shared currentLanguage As String

        ''' <summary>Sets the texts listed under the form's class on the form and its controls.</summary>
        Public Shared Sub Translate(language As String, form As System.Windows.Forms.Form)
            Dim classes As TranslationClasses = Nothing
            Dim texts As Dictionary(Of String, String) = Nothing
            If Translation.TryGetValue(language, classes) AndAlso classes.TryGetValue(form.GetType().Name, texts) Then
                For Each text As KeyValuePair(Of String, String) In texts
                    SetText(form.GetType(), form, text.Key, text.Value)
                Next
            End If
        End Sub

        ''' <summary>Makes the language the current one and sets the Shared texts of every class it lists.</summary>
        Public Shared Sub Translate(language As String)
            currentLanguage = language
            Dim classes As TranslationClasses = Nothing
            If Not Translation.TryGetValue(language, classes) Then Return
            For Each texts As KeyValuePair(Of String, Dictionary(Of String, String)) In classes
                Dim type As Type = FindType(texts.Key)
                If type Is Nothing Then Continue For
                For Each text As KeyValuePair(Of String, String) In texts.Value
                    SetText(type, Nothing, text.Key, text.Value)
                Next
            Next
        End Sub

        ''' <summary>Translates the form into the current language, at first that of the UI culture.</summary>
        Public Shared Sub Translate(form As System.Windows.Forms.Form)
            If currentLanguage Is Nothing Then
                Dim culture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentUICulture
                If Not culture.IsNeutralCulture Then culture = culture.Parent
                Translate(culture.NativeName, form)
            Else
                Translate(currentLanguage, form)
            End If
        End Sub

        ''' <summary>Walks a path such as Label1.Text from target (Nothing: the Shared members of type) and sets its last member.</summary>
        Private Shared Sub SetText(type As Type, target As Object, path As String, text As String)
            Dim names As String() = path.Split("."c)
            For i As Integer = 0 To names.Length - 1
                Dim flags As BindingFlags = BindingFlags.Public Or If(target Is Nothing, BindingFlags.Static, BindingFlags.Instance)
                Dim field As FieldInfo = type.GetField(names(i), flags)
                Dim prop As PropertyInfo = type.GetProperty(names(i), flags)
                If field Is Nothing AndAlso prop Is Nothing Then Return
                If i = names.Length - 1 Then
                    If field IsNot Nothing Then field.SetValue(target, text) Else prop.SetValue(target, text, Nothing)
                    Return
                End If
                target = If(field IsNot Nothing, field.GetValue(target), prop.GetValue(target, Nothing))
                If target Is Nothing Then Return
                type = target.GetType()
            Next
        End Sub

        Private Shared Function FindType(name As String) As Type
            For Each assembly As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                For Each type As Type In assembly.GetTypes()
                    If type.Name = name OrElse type.FullName = name Then Return type
                Next
            Next
            Return Nothing
        End Function
    End Class
End Namespace
