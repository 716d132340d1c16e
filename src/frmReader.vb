''' <summary>
''' Lets the user load or type text and click a word to see its translation in a small tip form. A
''' click on the text box runs ShowTip, which finds the word under the cursor and strips some
''' punctuation. It then maps the two combo-box language names to codes through LanguageToCode and
''' downloads a translation from the address in My.Settings.TranslationAddress. The single ReaderTip
''' form is shared by ShowTip, NoTip and btnClose_Click, and is recreated whenever it has been
''' disposed. On load the language lists are filled, the tip language is copied from the owner form,
''' and the text font is read from the owner's Settings table.
''' </summary>
Public Class frmReader

    ''' <summary>
    ''' Shared tip window; every method that uses it first replaces it with a new one if it is
    ''' Nothing or disposed, such as after the user closes it.
    ''' </summary>
    Private ReaderTip As New frmReaderTip

    Private Sub ShowTip()

        Try
            Dim intIndexPointer As Integer
            intIndexPointer = txtText.GetCharIndexFromPosition(txtText.PointToClient(Cursor.Position))
            ' A click past the end of the text maps to the last character index, so that position
            ' hides the tip instead of translating.
            If intIndexPointer = txtText.Text.Length - 1 Then
                NoTip()
                Exit Sub
            End If
            Dim EndWordPointer As Integer = intIndexPointer
            Dim BeginWordPointer As Integer = intIndexPointer

            ' Scans left from the clicked character to the nearest whitespace; the word start
            ' becomes that whitespace position itself, so the extracted text may begin with a
            ' space, which the later Trim calls remove.
            For BeginWordPointer = BeginWordPointer To 0 Step -1
                If Char.IsWhiteSpace(txtText.Text(BeginWordPointer)) Then
                    intIndexPointer = BeginWordPointer
                    Exit For
                End If
            Next
            ' With no whitespace to the left the loop finishes with the counter at -1, so the word
            ' starts at index 0.
            If BeginWordPointer = -1 Then intIndexPointer = 0

            ' Scans right from the clicked character, reusing BeginWordPointer as the counter. For
            ' "the cat sat" clicked at index 5, the left scan stops at 3 and this scan at 7,
            ' giving Substring(3, 4) = " cat".
            For BeginWordPointer = EndWordPointer To txtText.Text.Length - 1
                If Char.IsWhiteSpace(txtText.Text(BeginWordPointer)) Then
                    EndWordPointer = BeginWordPointer
                    Exit For
                End If
            Next
            ' With no whitespace to the right the loop leaves the counter at Length, so the word
            ' runs to the end of the text. Clicking on a space makes both scans stop at once,
            ' giving an empty string.
            If BeginWordPointer = txtText.Text.Length Then EndWordPointer = txtText.Text.Length

            Dim TextToTranslate As String = ""

            TextToTranslate = txtText.Text.Substring(intIndexPointer, EndWordPointer - intIndexPointer)
            ' Only the listed characters are removed; other punctuation such as quotes or
            ' semicolons stays in the word.
            TextToTranslate = TextToTranslate.Replace(",", "").Replace(":", "").Replace(".", "").Replace("!", "").Replace("&", "").Replace("[", "").Replace("]", "").Replace("<", "").Replace(">", "").Replace("?", "").Replace(")", "").Replace("(", "").ToLower
            ' Empty or whitespace-only words hide the tip rather than sending a request.
            If TextToTranslate.Trim = "" Then
                NoTip()
                Exit Sub
            End If
            Dim TextLanguage As String = LanguageToCode(cmbL1.Text)
            Dim TipLanguage As String = LanguageToCode(cmbL2.Text)

            ' This check runs before the unsupported-language checks, so two unrecognised names,
            ' both mapped to "", show this message instead.
            If TipLanguage = TextLanguage Then
                MsgBox("Please choose a different language to view translation tips - a word cannot be translated to the language it is already in.", MsgBoxStyle.Exclamation, "Choose Languages")
                Exit Sub
            End If
            If TextLanguage = "" Then
                MsgBox("The language " + cmbL1.Text + " is not supported. Please choose a different language from the list.")
                Exit Sub
            End If

            If TipLanguage = "" Then
                MsgBox("The language " + cmbL2.Text + " is not supported. Please choose a different language from the list.")
                Exit Sub
            End If

            ' UTF-8 is set so that translated text in non-Latin scripts is decoded correctly from
            ' the response.
            Dim Client As New System.Net.WebClient
            Client.Encoding = System.Text.Encoding.UTF8
            ' The query carries the URL-encoded word and both language codes joined by a pipe; any
            ' network failure jumps to the Catch block.
            Dim Feed As String = Client.DownloadString(My.Settings.TranslationAddress + "?v=1.0&q=" + System.Web.HttpUtility.UrlEncode(TextToTranslate) + "&langpair=" + TipLanguage + "|" + TextLanguage)

            ' The response is read as plain text: the translation is taken from a fixed 17
            ' characters after the first "translatedText" up to the next "}, sequence. If the
            ' sequence is absent, Substring throws and the Catch block shows the no-translation
            ' tip.
            Dim FromGoogle As String = Feed.Substring(Feed.IndexOf("translatedText") + 17)
            Dim Translation As String = FromGoogle.Substring(0, FromGoogle.IndexOf("""},"))

            If ReaderTip Is Nothing OrElse ReaderTip.IsDisposed Then ReaderTip = New frmReaderTip
            ' A blank result or one equal to the word itself counts as no translation. This branch
            ' exits before positioning or showing the tip, so the text is seen only if the tip is
            ' already visible.
            If Translation.Trim = "" Or Translation.Trim = TextToTranslate.Trim Then

                ReaderTip.Label1.Text = "(no translation available)"
                ReaderTip.btnAdd.Enabled = False
                Exit Sub

            Else
                ReaderTip.Label1.Text = Translation.Trim
                ReaderTip.OriginalLang = TextToTranslate.Trim
                ReaderTip.Location = New Point(Cursor.Position.X + 20, Cursor.Position.Y + 20)
                ' Mono applies TopMost only when it changes, and the window manager drops it while the
                ' tip is hidden, so it is cleared first and set again.
                ReaderTip.TopMost = False
                ReaderTip.TopMost = True
                ReaderTip.btnAdd.Enabled = True
                ' Hands the tip this reader's owner form.
                ReaderTip.SollaNo = Owner
            End If
            If Not ReaderTip.Visible Then
                ' Showing with Me as owner keeps the tip tied to the reader; an already visible
                ' tip is only moved and relabelled.
                ReaderTip.Show(Me)
            End If

            ' Returns focus to the reader so the user can keep clicking words in the text box.
            Me.Focus()
        Catch Ex As Exception
            ' Any exception in the lookup ends here and shows the tip at the cursor with the add
            ' button disabled, rather than reporting an error.
            If ReaderTip Is Nothing OrElse ReaderTip.IsDisposed Then ReaderTip = New frmReaderTip

            ReaderTip.Label1.Text = "(no translation available)"
            ReaderTip.btnAdd.Enabled = False
            ReaderTip.Location = New Point(Cursor.Position.X + 20, Cursor.Position.Y + 20)
            ReaderTip.TopMost = False
            ReaderTip.TopMost = True
            ReaderTip.SollaNo = Owner
            If Not ReaderTip.Visible Then
                ReaderTip.Show(Me)
            End If

            Me.Focus()
        End Try

    End Sub

    ''' <summary>
    ''' Creates a tip form even when only hiding it, so ReaderTip is never Nothing afterwards.
    ''' </summary>
    Private Sub NoTip()
        If ReaderTip Is Nothing OrElse ReaderTip.IsDisposed Then ReaderTip = New frmReaderTip
        If ReaderTip.Visible Then ReaderTip.Hide()
    End Sub

    Private Sub txtText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtText.Click
        ShowTip()
    End Sub

    ''' <summary>
    ''' The reader must be shown with a frmSollaNo as Owner. The casts below fail otherwise.
    ''' </summary>
    Private Sub frmReader_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Both lists must use exactly the names in LanguageToCode, because the lookup compares
        ' whole strings.
        cmbL1.Items.Add("Albanian")
        cmbL1.Items.Add("Arabic")
        cmbL1.Items.Add("Bulgarian")
        cmbL1.Items.Add("Chinese (Simplified)")
        cmbL1.Items.Add("Chinese (Traditional)")
        cmbL1.Items.Add("Catalan")
        cmbL1.Items.Add("Croatian")
        cmbL1.Items.Add("Czech")
        cmbL1.Items.Add("Danish")
        cmbL1.Items.Add("Dutch")
        cmbL1.Items.Add("English")
        cmbL1.Items.Add("Estonian")
        cmbL1.Items.Add("Filipino")
        cmbL1.Items.Add("Finnish")
        cmbL1.Items.Add("French")
        cmbL1.Items.Add("Galician")
        cmbL1.Items.Add("German")
        cmbL1.Items.Add("Greek")
        cmbL1.Items.Add("Hebrew")
        cmbL1.Items.Add("Hindi")
        cmbL1.Items.Add("Hungarian")
        cmbL1.Items.Add("Indonesian")
        cmbL1.Items.Add("Italian")
        cmbL1.Items.Add("Japanese")
        cmbL1.Items.Add("Korean")
        cmbL1.Items.Add("Latvian")
        cmbL1.Items.Add("Lithuanian")
        cmbL1.Items.Add("Maltese")
        cmbL1.Items.Add("Norwegian")
        cmbL1.Items.Add("Persian")
        cmbL1.Items.Add("Polish")
        cmbL1.Items.Add("Portuguese")
        cmbL1.Items.Add("Romanian")
        cmbL1.Items.Add("Russian")
        cmbL1.Items.Add("Spanish")
        cmbL1.Items.Add("Serbian")
        cmbL1.Items.Add("Slovak")
        cmbL1.Items.Add("Slovenian")
        cmbL1.Items.Add("Swedish")
        cmbL1.Items.Add("Thai")
        cmbL1.Items.Add("Turkish")
        cmbL1.Items.Add("Ukrainian")
        cmbL1.Items.Add("Vietnamese")

        cmbL2.Items.Add("Albanian")
        cmbL2.Items.Add("Arabic")
        cmbL2.Items.Add("Bulgarian")
        cmbL2.Items.Add("Chinese (Simplified)")
        cmbL2.Items.Add("Chinese (Traditional)")
        cmbL2.Items.Add("Catalan")
        cmbL2.Items.Add("Croatian")
        cmbL2.Items.Add("Czech")
        cmbL2.Items.Add("Danish")
        cmbL2.Items.Add("Dutch")
        cmbL2.Items.Add("English")
        cmbL2.Items.Add("Estonian")
        cmbL2.Items.Add("Filipino")
        cmbL2.Items.Add("Finnish")
        cmbL2.Items.Add("French")
        cmbL2.Items.Add("Galician")
        cmbL2.Items.Add("German")
        cmbL2.Items.Add("Greek")
        cmbL2.Items.Add("Hebrew")
        cmbL2.Items.Add("Hindi")
        cmbL2.Items.Add("Hungarian")
        cmbL2.Items.Add("Indonesian")
        cmbL2.Items.Add("Italian")
        cmbL2.Items.Add("Japanese")
        cmbL2.Items.Add("Korean")
        cmbL2.Items.Add("Latvian")
        cmbL2.Items.Add("Lithuanian")
        cmbL2.Items.Add("Maltese")
        cmbL2.Items.Add("Norwegian")
        cmbL2.Items.Add("Persian")
        cmbL2.Items.Add("Polish")
        cmbL2.Items.Add("Portuguese")
        cmbL2.Items.Add("Romanian")
        cmbL2.Items.Add("Russian")
        cmbL2.Items.Add("Spanish")
        cmbL2.Items.Add("Serbian")
        cmbL2.Items.Add("Slovak")
        cmbL2.Items.Add("Slovenian")
        cmbL2.Items.Add("Swedish")
        cmbL2.Items.Add("Thai")
        cmbL2.Items.Add("Turkish")
        cmbL2.Items.Add("Ukrainian")
        cmbL2.Items.Add("Vietnamese")

        ' The tip language defaults to the owner's selected language and the text language to
        ' English; either can be changed before clicking.
        cmbL2.Text = CType(Owner, frmSollaNo).cmbLang.Text
        cmbL1.Text = "English"

        ' Only the first row of the Settings table is used; with no rows the text box keeps its
        ' designer font.
        Dim Settings As New SQLite.SQLiteCommand("SELECT * FROM Settings", CType(Owner, frmSollaNo).VocabDatabase)
        Dim Result As SQLite.SQLiteDataReader = Settings.ExecuteReader()
        If Result.Read() Then
            ' FontSize is parsed with the current culture, unlike the fixed size below, which uses
            ' the invariant culture.
            Dim FontAnswers As New Font((Result("FontNameAnswers")).ToString, Single.Parse((Result("FontSize")).ToString))
            ' On OSX with Russian selected in the owner form, the stored font is replaced by
            ' Lucida Grande at 8.25.
            If CType(Owner, frmSollaNo).OS = OSType.OSX And CType(Owner, frmSollaNo).cmbLang.Text = "Russian" Then
                FontAnswers = New Font("Lucida Grande", Single.Parse("8.25", System.Globalization.CultureInfo.InvariantCulture))
            End If
            txtText.Font = FontAnswers
        End If

    End Sub


    ''' <summary>
    ''' Maps a display name to its language code, or returns "" for an unknown name, which ShowTip
    ''' treats as unsupported.
    ''' </summary>
    Private Function LanguageToCode(ByVal Lang As String) As String

        ' The list is keyed by code and rebuilt on every call; adding a duplicate code would
        ' throw.
        Dim Languages As New SortedList
        Languages.Add("sq", "Albanian")
        Languages.Add("ar", "Arabic")
        Languages.Add("bg", "Bulgarian")
        Languages.Add("zh-cn", "Chinese (Simplified)")
        Languages.Add("zh-tw", "Chinese (Traditional)")
        Languages.Add("ca", "Catalan")
        Languages.Add("hr", "Croatian")
        Languages.Add("cs", "Czech")
        Languages.Add("da", "Danish")
        Languages.Add("nl", "Dutch")
        Languages.Add("en", "English")
        Languages.Add("et", "Estonian")
        Languages.Add("tl", "Filipino")
        Languages.Add("fi", "Finnish")
        Languages.Add("fr", "French")
        Languages.Add("gl", "Galician")
        Languages.Add("de", "German")
        Languages.Add("el", "Greek")
        Languages.Add("iw", "Hebrew")
        Languages.Add("hi", "Hindi")
        Languages.Add("hu", "Hungarian")
        Languages.Add("id", "Indonesian")
        Languages.Add("it", "Italian")
        Languages.Add("ja", "Japanese")
        Languages.Add("ko", "Korean")
        Languages.Add("lv", "Latvian")
        Languages.Add("lt", "Lithuanian")
        Languages.Add("mt", "Maltese")
        Languages.Add("no", "Norwegian")
        Languages.Add("fa", "Persian")
        Languages.Add("pl", "Polish")
        Languages.Add("pt-BR", "Portuguese")
        Languages.Add("ro", "Romanian")
        Languages.Add("ru", "Russian")
        Languages.Add("es", "Spanish")
        Languages.Add("sr", "Serbian")
        Languages.Add("sk", "Slovak")
        Languages.Add("sl", "Slovenian")
        Languages.Add("sv", "Swedish")
        Languages.Add("th", "Thai")
        Languages.Add("tr", "Turkish")
        Languages.Add("uk", "Ukrainian")
        Languages.Add("vi", "Vietnamese")

        Dim Enumer As IDictionaryEnumerator = Languages.GetEnumerator()

        ' Searches the values one by one and returns the key of the first exact, case-sensitive
        ' match.
        While Enumer.MoveNext
            If Enumer.Value.ToString = Lang Then
                Return Enumer.Key.ToString
            End If

        End While
        Return ""


    End Function

    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim Open As New OpenFileDialog
        Open.Filter = "Text Files (*.txt, *.rtf)|*.txt;*.rtf"
        Open.CheckFileExists = True
        If Open.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the lowercased file name ending decides the format. RTF files are loaded as
            ' markup through the Rtf property and everything else as plain text.
            If Open.FileName.ToLower.EndsWith("rtf") = True Then
                txtText.Rtf = System.IO.File.ReadAllText(Open.FileName)
            Else
                txtText.Text = System.IO.File.ReadAllText(Open.FileName)
            End If
        End If
    End Sub


    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The tip is closed only if it still exists, since the user may already have closed it.
        If ReaderTip IsNot Nothing AndAlso Not ReaderTip.IsDisposed Then ReaderTip.Close()
        Me.Close()
    End Sub
End Class
