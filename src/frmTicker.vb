' Runs a scrolling vocabulary ticker for a frmSollaNo owner. Init reads font, speed and colors
' from the owner's Settings table, adding any missing ticker columns, and must run once Owner is
' set. It then shuffles the owner's selected words into a single string of "English - Foreign"
' pairs for sm1. When sm1 raises AllTextScrolled, a new shuffle is built and shown. Resizing
' refits the font height, and the preferences menu writes changes back to Settings.
Imports System.Data.SQLite

Public Class frmTicker


   ''' <summary>
   ''' These cached values seed the preferences dialog and are written back to Settings. The
   ''' defaults shown here hold until Init reads the database.
   ''' </summary>
   Private m_ScrollSpeed As Integer = 2
   Private m_ForeColor As Color = Color.White
   Private m_BackColor As Color = Color.Black
   ''' <summary>
   ''' Copies the cached values onto sm1. When asked, it also writes them to Settings; the UPDATE
   ''' has no WHERE, so every row changes. Colors are stored as ARGB integers in text, which Init
   ''' parses back with Color.FromArgb.
   ''' </summary>
   Private Sub UpdateTickerPrefs(Optional ByVal UpdateDatabase As Boolean = True)
      sm1.ScrollSpeed = m_ScrollSpeed
      sm1.BackColor = m_BackColor
      sm1.ForeColor = m_ForeColor
      If UpdateDatabase Then
         Dim cmd As New SQLiteCommand("UPDATE Settings SET TickerSpeed = " & m_ScrollSpeed.ToString & ", TickerBackColor = '" & m_BackColor.ToArgb.ToString & "', TickerForeColor = '" & m_ForeColor.ToArgb.ToString & "'", CType(Owner, frmSollaNo).VocabDatabase)
         cmd.ExecuteNonQuery()
      End If
   End Sub
   Private Sub frmTicker_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
      ' Brings the owner window back when the ticker closes, but only if the owner still exists
      ' and is not disposed.
      If Owner IsNot Nothing AndAlso Not Owner.IsDisposed Then CType(Owner, frmSollaNo).Show()
   End Sub
   Public Sub Init()
      TestFontSize(True)

      ' Only the first row of Settings is read.
      Dim cmd As New SQLiteCommand("SELECT * FROM Settings", CType(Owner, frmSollaNo).VocabDatabase)
      Dim rdr As SQLiteDataReader = cmd.ExecuteReader
      If rdr.Read Then
         Dim Font As Font = New Font(rdr("FontName").ToString, Single.Parse(rdr("FontSize").ToString))
         Dim FontAnswers As Font
         ' If the answer-font columns are missing or cannot be parsed, the answer font falls back
         ' to the main font.
         Try
            FontAnswers = New Font(rdr("FontNameAnswers").ToString, Single.Parse(rdr("FontSizeAnswers").ToString))
         Catch
            FontAnswers = New Font(rdr("FontName").ToString, Single.Parse(rdr("FontSize").ToString))
         End Try

         If CType(Owner, frmSollaNo).OS = OSType.OSX And CType(Owner, frmSollaNo).cmbLang.Text = "Russian" Then
            Font = New Font("Lucida Grande", Single.Parse("8.25", System.Globalization.CultureInfo.InvariantCulture))
            FontAnswers = Font
         End If

         ' Whichever font is larger wins, so text in either font fits. For example, 10pt questions
         ' and 12pt answers give 12pt.
         If Font.Size > FontAnswers.Size Then
            sm1.Font = Font
         Else
            sm1.Font = FontAnswers
         End If
         If CType(Owner, frmSollaNo).OS = OSType.OSX And CType(Owner, frmSollaNo).cmbLang.Text = "Russian" Then
            sm1.Font = New Font("Lucida Grande", Single.Parse("8.25", System.Globalization.CultureInfo.InvariantCulture))
         End If

         ' The three ticker columns follow the same pattern. If a read fails, the reader is
         ' closed, the column is added and given a default, and the SELECT is run again. The
         ' in-memory default is then used. Errors from the ALTER or UPDATE are swallowed.
         Try
            m_ScrollSpeed = Integer.Parse(rdr("TickerSpeed").ToString)
         Catch
            rdr.Close()
            Dim cmd2 As New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [TickerSpeed] INTEGER;", CType(Owner, frmSollaNo).VocabDatabase)
            Try
               cmd2.ExecuteNonQuery()
               cmd2 = New SQLiteCommand("UPDATE Settings SET TickerSpeed = 2", CType(Owner, frmSollaNo).VocabDatabase)
               cmd2.ExecuteNonQuery()
            Catch
            End Try
            rdr = cmd.ExecuteReader
            m_ScrollSpeed = 2
         End Try
         Try
            m_BackColor = Color.FromArgb(Integer.Parse(rdr("TickerBackColor").ToString))
         Catch
            rdr.Close()
            Dim cmd2 As New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [TickerBackColor] TEXT(200);", CType(Owner, frmSollaNo).VocabDatabase)
            Try
               cmd2.ExecuteNonQuery()
               cmd2 = New SQLiteCommand("UPDATE Settings SET TickerBackColor = 'White'", CType(Owner, frmSollaNo).VocabDatabase)
               cmd2.ExecuteNonQuery()
            Catch
            End Try
            rdr = cmd.ExecuteReader
            rdr.Read()
            m_BackColor = Color.White
         End Try

         Try
            m_ForeColor = Color.FromArgb(Integer.Parse(rdr("TickerForeColor").ToString))
         Catch
            rdr.Close()
            Dim cmd2 As New SQLiteCommand("ALTER TABLE Settings ADD COLUMN [TickerForeColor] TEXT(200);", CType(Owner, frmSollaNo).VocabDatabase)
            Try
               cmd2.ExecuteNonQuery()
               cmd2 = New SQLiteCommand("UPDATE Settings SET TickerForeColor = 'Black'", CType(Owner, frmSollaNo).VocabDatabase)
               cmd2.ExecuteNonQuery()
            Catch
            End Try
            rdr = cmd.ExecuteReader
            m_ForeColor = Color.Black
         End Try
      End If
      rdr.Close()
      ' False because these values were just loaded from the database, so there is nothing new to
      ' save.
      UpdateTickerPrefs(False)


      CreateTickerStringAndStart()
   End Sub

   Private Sub CreateTickerStringAndStart()
      ' This also runs from the AllTextScrolled handler, so it stops if the form or its owner has
      ' been disposed in the meantime.
      If Me Is Nothing OrElse Me.IsDisposed OrElse Owner Is Nothing OrElse Owner.IsDisposed Then
         Close()
      Else
         Try
            Dim ar As ArrayList = CType(Owner, frmSollaNo).DumpSelectedStacksToWordArrayList(False, True, True)
            Dim sb As New Text.StringBuilder

            Dim rnd As TrueRandom = CType(Owner, frmSollaNo).RandomGenerator
            Dim IsFirst As Boolean = True
            Dim Index As Integer

            ' Draws random words without replacement, removing each one from ar as it is used. The
            ' trailing separator test runs before RemoveAt, so Count is still at least 1 and the
            ' separator is always added. For two words this gives "dog - Hund" + 5 spaces, then 5
            ' spaces + "cat - Katze" + 5 spaces: ten spaces between pairs.
            While ar.Count > 0
               Index = rnd.GetNext(0, ar.Count - 1)
               sb.Append(IIf(IsFirst, "", "     ")).Append(CType(ar.Item(Index), clsVocabWord).English).Append(" - ").Append(CType(ar.Item(Index), clsVocabWord).Foreign).Append(IIf(ar.Count > 0, "     ", ""))
               ar.RemoveAt(Index)
               IsFirst = False
            End While
            sm1.TextShadow = False
            sm1.MarqueeText = sb.ToString
            ' RestartOperation removes this handler before rebuilding, so only one subscription is
            ' attached at a time.
            AddHandler sm1.AllTextScrolled, AddressOf RestartOperation

            sb = Nothing
         Catch ex As AllWordsLearnedException
            MsgBox(frmSollaNo.GeneralStrings.GetString("AllWordsMasteredClosingTicker"), MsgBoxStyle.Information, frmSollaNo.GeneralStrings.GetString("AllWordsMastered"))
            Me.Close()
         End Try
      End If
   End Sub
   Private Sub RestartOperation()
      RemoveHandler sm1.AllTextScrolled, AddressOf RestartOperation
      ' The loading text stays visible while the next shuffle is built.
      sm1.MarqueeText = frmSollaNo.GeneralStrings.GetString("LoadingNewWords")
      CreateTickerStringAndStart()
   End Sub

   Private Sub frmTicker_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
      TestFontSize(True)
   End Sub

   ''' <summary>
   ''' Changes the font size in 0.5 steps, recursing until the test string's height fits sm1. It
   ''' shrinks while the text is taller than sm1, stopping at 0.5pt, and grows while there is more
   ''' than a 3-pixel gap. The static flags remember both directions; once both have happened, the
   ''' size has crossed the boundary and recursion stops. For example, with sm1 20 high, text 15
   ''' high grows until it overshoots, then one shrink ends it. Passing True clears the flags for a
   ''' fresh fit.
   ''' </summary>
   Private Sub TestFontSize(Optional ByVal ResetBeenInAB As Boolean = False)
      Static IncreasedSize As Boolean = False
      Static DecreasedSize As Boolean = False

      If ResetBeenInAB Then
         IncreasedSize = False
         DecreasedSize = False
      End If

      If IncreasedSize And DecreasedSize Then Exit Sub

      Dim s As String = "Testing 123"
      Dim g As Graphics = sm1.CreateGraphics
      Dim sz As SizeF = g.MeasureString(s, sm1.Font)
      g.Dispose()
      If sz.Height > sm1.Height AndAlso sm1.Font.Size > 0.5F Then
         IncreasedSize = True
         sm1.Font = New Font(sm1.Font.FontFamily, sm1.Font.Size - 0.5F)
         TestFontSize()
      ElseIf sz.Height < sm1.Height And sm1.Height - sz.Height > 3 Then
         DecreasedSize = True
         sm1.Font = New Font(sm1.Font.FontFamily, sm1.Font.Size + 0.5F)
         TestFontSize()
      End If
   End Sub

   Private Sub CloseTickerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTickerToolStripMenuItem.Click
      Close()
   End Sub

   Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
      ' TopMost is turned off so the modal dialog is not hidden behind the ticker, and it is
      ' restored whatever the dialog returns.
      Dim StayOnTop As Boolean = TopMost
      TopMost = False

      Dim frmTickerPrefs As New frmTickerPrefs
      frmTickerPrefs.clrpnlTickerBackColor.BackColor = m_BackColor
      frmTickerPrefs.clrpnlTickerForeColor.BackColor = m_ForeColor
      frmTickerPrefs.nudTickerSpeed.Value = m_ScrollSpeed

      If frmTickerPrefs.ShowDialog = Windows.Forms.DialogResult.OK Then
         m_BackColor = frmTickerPrefs.clrpnlTickerBackColor.BackColor
         m_ForeColor = frmTickerPrefs.clrpnlTickerForeColor.BackColor
         ' Decimal.ToInt32 drops any fractional part of the speed.
         m_ScrollSpeed = Decimal.ToInt32(frmTickerPrefs.nudTickerSpeed.Value)

         UpdateTickerPrefs(True)
      End If

      TopMost = StayOnTop
   End Sub


   Private Sub QuitVocabularyTrainerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitVocabularyTrainerToolStripMenuItem.Click
      ' End then stops the whole application, not just this form.
      Me.Close()
      End
   End Sub

   Private Sub StayOnTopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StayOnTopToolStripMenuItem.Click
      StayOnTopToolStripMenuItem.Checked = Not StayOnTopToolStripMenuItem.Checked
      Me.TopMost = StayOnTopToolStripMenuItem.Checked
   End Sub

End Class
