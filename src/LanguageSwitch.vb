Imports System.IO

''' <summary>
''' The language data ship in the Language folder beside the program: one UTF-8 text file a
''' language, named by its value (en.txt), in [sections] of name=text lines. The section named
''' after a form holds its controls' texts by control name; formName.ShowText holds its messages.
''' </summary>
Module LanguageSwitch

    Private Function LanguageFile(ByVal value As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Language", value & ".txt")
    End Function

    Private Function ReadSection(ByVal value As String, ByVal section As String) As Hashtable
        Dim texts As New Hashtable
        Dim current As String = ""
        For Each line As String In File.ReadAllLines(LanguageFile(value), Text.Encoding.UTF8)
            If line.StartsWith("[") Then
                current = line.Trim("["c, "]"c)
            ElseIf current = section And line.Contains("=") Then
                texts(Strings.Left(line, line.IndexOf("="))) = Mid(line, line.IndexOf("=") + 2)
            End If
        Next
        Return texts
    End Function

    Public Function ReadDefaultLanguage() As String
        Return My.Settings.DefaultLanguage
    End Function

    Public Function GetLanguageList() As DataTable
        Dim table As New DataTable
        table.Columns.Add("languageName")
        table.Columns.Add("languageValue")
        Dim files() As String = Directory.GetFiles(Path.GetDirectoryName(LanguageFile("")), "*.txt")
        Array.Sort(files)
        For Each file As String In files
            Dim value As String = Path.GetFileNameWithoutExtension(file)
            table.Rows.Add(ReadSection(value, "Language")("languageName"), value)
        Next
        Return table
    End Function

    ''' <summary>
    ''' Sets the texts of the form and of every control inside it whose name the language's
    ''' section for that form holds.
    ''' </summary>
    Public Sub getNames(ByVal form As Control, ByVal value As String)
        SetTexts(form, ReadSection(value, form.Name))
    End Sub

    Private Sub SetTexts(ByVal control As Control, ByVal texts As Hashtable)
        If texts.ContainsKey(control.Name) Then control.Text = texts(control.Name)
        For Each child As Control In control.Controls
            SetTexts(child, texts)
        Next
    End Sub

    Public Function ReadShowTextResource(ByVal formName As String, ByVal value As String) As Hashtable
        Return ReadSection(value, formName & ".ShowText")
    End Function

End Module
