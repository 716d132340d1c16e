' Drives the main window's startup, the saving of its position and size, its menu commands and the
' stack list. On first activation, setup opens the databases, fills the language list and selects
' the stored default language, and that selection change rebuilds the stack grid. Saved bounds are
' then read back from the per-user registry, and the Initialized flag lets the move and resize
' handlers start writing them. Each rebuild of the stack list first points the shared SoundDB
' connection at a per-language cache, building it from the sound packs' index files when absent;
' PlaySound resolves the stored relative paths under the same Sounds folder.
Imports System.Collections.Generic
Imports System.Text
Imports System.Data.SQLite
Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Imports System.Reflection
Imports System.ComponentModel
Imports System.Timers
Imports VB = Microsoft.VisualBasic

Partial Public Class frmSollaNo
    Inherits Form

    ''' <summary>
    ''' Shared by every instance; all user-facing text here is looked up by key in the
    ''' "SollaNo.Resources" resources of this assembly, and a key that is not there comes back as
    ''' Nothing.
    ''' </summary>
    Public Shared GeneralStrings As New System.Resources.ResourceManager("SollaNo.Resources", System.Reflection.Assembly.GetExecutingAssembly())

    ''' <summary>
    ''' Runs once, from the first Activated event. The database must be open before the language
    ''' list is filled and before Settings is queried. Selecting the default language raises
    ''' cmbLang_SelectedIndexChanged, so the stack grid is already filled before the bounds are
    ''' restored.
    ''' </summary>
    Private Sub InitialSetup()
        Me.Text = My.Application.Info.Title & " (" & frmSollaNo.GeneralStrings.GetString("Version") & " " & My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString & "." & My.Application.Info.Version.Revision.ToString & ")"
        AdvancedEditingInterfaceToolStripMenuItem.Visible = False

        'Open database
        doInitDatabase()

        'DO OS Specific operations...
        doOSSpecific()

        'Init language selector...
        doRefillLanguageList()

        'Go to default language
        Dim c As New SQLiteCommand("SELECT DefaultStacksLanguage FROM Settings", VocabDatabase)
        ' A NULL DefaultStacksLanguage converts to an empty string, which the check below treats
        ' as having no default, so the combo box keeps whatever selection it already has.
        Dim DefaultLanguage As String = c.ExecuteScalar.ToString
        If Not (DefaultLanguage Is Nothing) Then
            If DefaultLanguage <> "" Then
                ' Matching is by exact text. Changing SelectedIndex raises SelectedIndexChanged,
                ' which refreshes the stack list for that language.
                For i As Int32 = 0 To cmbLang.Items.Count - 1
                    If cmbLang.Items.Item(i).ToString = DefaultLanguage Then
                        cmbLang.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        End If

        Dim key As RegistryKey = Nothing
        Try
            ' Opened writable. A missing key is created, so the reads below never run on Nothing.
            key = Registry.CurrentUser.OpenSubKey("Software\\SollaNo", True)
            If key Is Nothing Then
                key = Registry.CurrentUser.CreateSubKey("Software\\SollaNo")
            End If
            ' GetValue returns Nothing for a missing value, and ToString on that throws, as
            ' Integer.Parse does on bad text. The empty Catch turns either case into keeping the
            ' designer bounds, so bounds are restored only when all four values exist and parse.
            ' And does not short-circuit, so all four values are always read.
            If key.GetValue(Me.Name & "_x").ToString <> "" And key.GetValue(Me.Name & "_y").ToString <> "" And key.GetValue(Me.Name & "_w").ToString <> "" And key.GetValue(Me.Name & "_h").ToString <> "" Then
                Me.Bounds = New Rectangle(Integer.Parse(key.GetValue(Me.Name & "_x").ToString), Integer.Parse(key.GetValue(Me.Name & "_y").ToString), Integer.Parse(key.GetValue(Me.Name & "_w").ToString), Integer.Parse(key.GetValue(Me.Name & "_h").ToString))
            End If
        Catch
        End Try
        ' Bounds are saved only from here on, so the placement while the window first shows does
        ' not overwrite the stored ones before they are read.
        Initialized = True

        'Set up settings form
        Try

            ' Any failure while preparing the settings form is swallowed, so startup still
            ' completes.
            settings.Owner = Me
            settings.Init()
            clsGlobals.AddGenericFormHandlers(settings)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The Static flag keeps its value between Activated events, so InitialSetup runs only on the
    ''' first activation, when the form is already being shown.
    ''' </summary>
    Private Sub frmSollaNo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Static doStartup As Boolean = True
        If doStartup Then
            doStartup = False
            InitialSetup()
        End If
    End Sub

    ''' <summary>
    ''' Hides the window, closes the vocabulary, grammar and sound connections, and then End
    ''' terminates the process at once.
    ''' </summary>
    Private Sub frmSollaNo_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Visible = False
        VocabDatabase.Close()
        GrammarDatabase.Close()
        SoundDB.Close()
        End
    End Sub

    ''' <summary>
    ''' Bounds are stored only after setup, while the window is visible and not minimized, with a
    ''' non-negative position and a size over one pixel, so such placements never replace the saved
    ''' values. CreateSubKey opens the key if it already exists.
    ''' </summary>
    Private Sub form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\SollaNo")
        If Initialized And Me.Visible And (Me.WindowState <> FormWindowState.Minimized) And Me.Location.X > -1 And Me.Location.Y > -1 And Me.Size.Width > 1 And Me.Size.Height > 1 Then
            key.SetValue(Me.Name & "_x", Me.Location.X)
            key.SetValue(Me.Name & "_y", Me.Location.Y)
            key.SetValue(Me.Name & "_w", Me.Size.Width)
            key.SetValue(Me.Name & "_h", Me.Size.Height)
        End If
        ' Closing the key writes it out at once (Mono keeps registry writes until then).
        key.Close()
    End Sub

    ''' <summary>
    ''' Applies the same saving rule as form_Move, so a change of size is stored as well as a change
    ''' of position.
    ''' </summary>
    Private Sub form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\SollaNo")
        If Initialized And Me.Visible And (Me.WindowState <> FormWindowState.Minimized) And Me.Location.X > -1 And Me.Location.Y > -1 And Me.Size.Width > 1 And Me.Size.Height > 1 Then
            key.SetValue(Me.Name & "_x", Me.Location.X)
            key.SetValue(Me.Name & "_y", Me.Location.Y)
            key.SetValue(Me.Name & "_w", Me.Size.Width)
            key.SetValue(Me.Name & "_h", Me.Size.Height)
        End If
        ' Closing the key writes it out at once (Mono keeps registry writes until then).
        key.Close()
    End Sub

    ''' <summary>
    ''' Study opens only when exactly one row is selected; with no selection nothing happens, and
    ''' with several a message is shown.
    ''' </summary>
    Private Sub dgvStacks_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvStacks.DoubleClick
        If dgvStacks.SelectedRows.Count = 0 Then Exit Sub
        If dgvStacks.SelectedRows.Count > 1 Then
            MsgBox(GeneralStrings.GetString("ChooseOnlyOneStack"), MsgBoxStyle.Information, GeneralStrings.GetString("TooManyStacks"))
            Exit Sub
        End If
        Me.doStudySelected()
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        OpenAddress("http://www.vocabtrainer.example")
    End Sub

    Private Sub SettingsAndPreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsAndPreferencesToolStripMenuItem.Click
        doSettings()
    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        ' Close raises FormClosing, and that handler ends the process itself, so the End below
        ' matters only if closing does not reach that handler.
        Me.Close()
        End
    End Sub

    Private Sub StudySelectedStackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StudySelectedStackToolStripMenuItem.Click
        Me.doStudySelected()
    End Sub

    Private Sub AddNewStackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewStackToolStripMenuItem.Click
        Me.doAddNewStack()
    End Sub

    Private Sub EditSelectedStackToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSelectedStackToolStripMenuItem.Click
        Me.doEditSelected()
    End Sub

    Private Sub DeleteSelectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSelectToolStripMenuItem.Click
        Me.doDeleteSelected()
    End Sub

    Private Sub ResetStackStatisticsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetStackStatisticsToolStripMenuItem.Click
        Me.doResetSelected(6, False, False)
    End Sub

    Private Sub AdvancedEditingInterfaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedEditingInterfaceToolStripMenuItem.Click
        Me.doAdvancedEdit()
    End Sub

    Private Sub ImportDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportDataToolStripMenuItem.Click
        Me.doImport()
    End Sub

    Private Sub ExportDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportDataToolStripMenuItem.Click
        Me.doExport()
    End Sub

    Private Sub AboutVocabularyTrainer20ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.doRegister()
    End Sub

    Private Sub doAddLanguage()
        MsgBox(GeneralStrings.GetString("HowtoAddLanguage"), MsgBoxStyle.Information, GeneralStrings.GetString("JustAddStack"))
    End Sub

    Private Overloads Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        doAddLanguage()
    End Sub

    ''' <summary>
    ''' Both this item and LinkLabel1_LinkClicked only show the same information message; nothing is
    ''' changed.
    ''' </summary>
    Private Sub AddANewTargetLanguageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddANewTargetLanguageToolStripMenuItem.Click
        doAddLanguage()
    End Sub

    Private Sub cmbLang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLang.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, for example after the list is cleared.
        ' Every real selection re-imports sounds and rebuilds the grid for that language.
        If cmbLang.SelectedIndex <> -1 Then
            doRefreshStackList(cmbLang.Items(cmbLang.SelectedIndex).ToString)
        End If
    End Sub

    Public Sub PlaySound(ByVal soundPath As String)
        ' The Static counter keeps rising across calls and is passed to PlayOggFile with each file
        ' (0 first, then 1, and so on). It advances only when PlayOggFile does not throw.
        Static i As Int32 = 0

        Try
            ' Sound files are resolved under a "Sounds" folder beside the executable; the paths
            ' that importSounds stores are relative to this folder.
            Dim SoundsDirectory As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location) + Path.DirectorySeparatorChar + "Sounds" + Path.DirectorySeparatorChar
            ' A new player is created for every sound and replaces the previous one held in
            ' oggPlayer.
            oggPlayer = New TG.Sound.OggPlayManager(Me, True, TG.Sound.OggPlayManager.SampleSize.Medium)
            ' Both kinds of slash become the platform separator, so a stored "pack/file.ogg" or
            ' "pack\file.ogg" resolves on any platform.
            oggPlayer.PlayOggFile(SoundsDirectory + soundPath.Replace("/", Path.DirectorySeparatorChar).Replace("\", Path.DirectorySeparatorChar), i)
            i = i + 1
        Catch ex As Exception
            ' On any failure the full exception text is shown and nothing is played; the caller
            ' sees no error.
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Points the shared SoundDB connection at a per-language SQLite cache that maps words to sound
    ''' files. The connection is closed first because its ConnectionString can be changed only while
    ''' it is closed.
    ''' </summary>
    Public Sub importSounds(ByVal Language As String)
        Dim fname As String
        If SoundDB.State = ConnectionState.Open Then SoundDB.Close()
        Dim BaseDir As String = Path.GetDirectoryName(Assembly.GetExecutingAssembly.Location) + Path.DirectorySeparatorChar
        ' The cache name comes straight from the language text; "French" gives ".sound.French.tmp"
        ' in the executable's folder.
        Dim CacheFile As String = BaseDir + ".sound." & Language & ".tmp"

        ' Each entry is the name of a pack folder under Sounds. Case matching is exact, and a
        ' language not listed gets no packs unless the check below adds Chinese ones, which leaves
        ' an empty cache table.
        Dim al As New ArrayList
        Select Case Language
            Case "Russian"
                al.Add("rus-balm-voc_ogg")
                al.Add("rus-balm-voc-sakhno_ogg")
            Case "Italian"
                al.Add("ita-balm-marta_ogg")
            Case "Ukranian"
                al.Add("ukr-balm-galja_ogg")
                al.Add("ukr-balm-svitlana-proverbs_ogg")
                al.Add("ukr-balm-svitlana_ogg")
                al.Add("ukr-balm-zhenja_ogg")
            Case "Swedish"
                al.Add("swe-balm-voc_ogg")
                al.Add("swe-balm-num_ogg")
            Case "Spanish"
                al.Add("spa-wims-octavio_ogg")
            Case "Polish"
                al.Add("pol-balm-yolande_ogg")
            Case "Portuguese"
                al.Add("por-wims-voc_ogg")
                al.Add("por-balm-izaias_ogg")
                al.Add("por-wims-num_ogg")
            Case "English"
                al.Add("eng-balm-emmanuel_ogg")
                al.Add("eng-balm-judith-proverbs_ogg")
                al.Add("eng-balm-judith_ogg")
                al.Add("eng-balm-verbs_ogg")
                al.Add("eng-wcp-us_ogg")
                al.Add("eng-wims-mary-conversation_ogg")
                al.Add("eng-wims-mary_ogg")
                al.Add("eng-wims-mary-num_ogg")
            Case "Definitions"
                al.Add("eng-balm-emmanuel_ogg")
                al.Add("eng-balm-judith-proverbs_ogg")
                al.Add("eng-balm-judith_ogg")
                al.Add("eng-balm-verbs_ogg")
                al.Add("eng-wcp-us_ogg")
                al.Add("eng-wims-mary-conversation_ogg")
                al.Add("eng-wims-mary_ogg")
                al.Add("eng-wims-mary-num_ogg")
            Case "French"
                al.Add("fra-balm-conjug_ogg")
                al.Add("fra-balm-flora-expr_ogg")
                al.Add("fra-balm-flora-num_ogg")
                al.Add("fra-balm-frank_ogg")
                al.Add("fra-balm-tnitot_ogg")
                al.Add("fra-balm-voc_ogg")
                al.Add("fra-nallet-caroline_ogg")
                al.Add("fra-nallet-christian_ogg")
                al.Add("fra-nallet-denise_ogg")
                al.Add("fra-nallet-marie_ogg")
                al.Add("fra-nallet-odile_ogg")
                al.Add("fra-wims-lettres_ogg")
                al.Add("fra-wims-voc_ogg")
            Case "Dutch"
                al.Add("nld-balm-dorenda-num_ogg")
                al.Add("nld-balm-dorenda-proverbs_ogg")
                al.Add("nld-balm-dorenda_ogg")
                al.Add("nld-wcp_ogg")
            Case "German"
                al.Add("deu-balm-alexandra_ogg")
                al.Add("deu-balm-ulrike-verbs_ogg")
                al.Add("deu-wims-math_ogg")
                al.Add("deu-wims-num_ogg")
            Case "Arabic"
                al.Add("arb-balm-mohamed_ogg")
                al.Add("arb-balm-mustapha_ogg")
            Case "Belorussian"
                al.Add("bel-balm-dasha_ogg")
                al.Add("bel-balm-igor_ogg")
                al.Add("bel-balm-julja_ogg")
            Case "Bielorussian"
                al.Add("bel-balm-dasha_ogg")
                al.Add("bel-balm-igor_ogg")
                al.Add("bel-balm-julja_ogg")
            Case "Czech"
                al.Add("ces-balm-ivana_ogg")
                al.Add("ces-balm-veronika-num_ogg")
                al.Add("ces-balm-veronika_ogg")
        End Select

        ' A case-insensitive substring test, so any name containing "chinese" or "mandarin", such
        ' as "Mandarin Chinese", gets these four packs.
        If Language.ToLower.Contains("chinese") Or Language.ToLower.Contains("mandarin") Then
            al.Add("chi-balm-hsk1_ogg")
            al.Add("cmn-balm-congcong_ogg")
            al.Add("cmn-balm-hsk1_ogg")
            al.Add("cmn-caen-tan_ogg")
        End If

        ' An existing cache file is reused as it is, so packs added on disk later are not seen
        ' until that file is removed.
        If File.Exists(CacheFile) Then
            '-Then just attach
            SoundDB.ConnectionString = "Data Source=" & CacheFile
            SoundDB.Open()
        Else

            '-Create table
            SoundDB.ConnectionString = "Data Source=" & CacheFile
            ' Opening a connection to a missing SQLite file creates the file; the table starts
            ' empty.
            SoundDB.Open()
            Dim cmd As New SQLiteCommand("CREATE TABLE sounds ('word' VARCHAR, 'path' VARCHAR);", SoundDB)
            cmd.ExecuteNonQuery()
            ' All inserts for every pack are committed together at the end, in one transaction
            ' rather than one per row.
            Dim t As SQLiteTransaction = SoundDB.BeginTransaction
            '-If use database
            For Each str1 As String In al
                'import...
                fname = BaseDir + "Sounds" + Path.DirectorySeparatorChar + str1 + _
                    Path.DirectorySeparatorChar + "index.xml"
                ' A pack folder without an index.xml is skipped silently.
                If File.Exists(fname) Then
                    Dim doc As New XmlDocument
                    ' With no resolver, external DTDs or entities that index.xml refers to are not
                    ' fetched.
                    doc.XmlResolver = Nothing
                    doc.Load(BaseDir + "Sounds" + Path.DirectorySeparatorChar + str1 + _
                    Path.DirectorySeparatorChar + "index.xml")
                    ' For each "file" element, the word is the first attribute of its first child,
                    ' and the path is the pack folder plus the element's own first attribute. On
                    ' Unix, pack "fra-balm-voc_ogg" with "x.ogg" stores "fra-balm-voc_ogg/x.ogg".
                    ' An element lacking these throws before Commit.
                    Dim soundsx As XmlNodeList = doc.GetElementsByTagName("file")
                    For Each node As XmlNode In soundsx
                        Dim cmdi As New SQLiteCommand("INSERT INTO sounds (word, path) VALUES (:word, :path)", SoundDB)
                        cmdi.Parameters.Add(New SQLiteParameter(":word", node.ChildNodes(0).Attributes(0).InnerText))
                        cmdi.Parameters.Add(New SQLiteParameter(":path", str1 + Path.DirectorySeparatorChar + node.Attributes(0).InnerText))
                        cmdi.ExecuteNonQuery()
                    Next
                End If
            Next
            t.Commit()

        End If

    End Sub

    Public Sub doRefreshStackList()
        ' With no languages nothing happens; with none selected, the first language is selected
        ' before the rebuild.
        If cmbLang.Items.Count = 0 Then Exit Sub
        If cmbLang.SelectedIndex = -1 Then cmbLang.SelectedIndex = 0
        doRefreshStackList(cmbLang.Items(cmbLang.SelectedIndex).ToString)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch for one language, in this order: sound cache, the Settings
    ''' row, one table row per stack, the restored selection, then the status summary. A wait cursor
    ''' shows and the grid stays hidden meanwhile.
    ''' </summary>
    Public Sub doRefreshStackList(ByVal Language As String)

        Me.Cursor = Cursors.WaitCursor
        ' Runs on every refresh, so SoundDB always holds the cache for the language being shown.
        importSounds(Language)
        dgvStacks.Visible = False
        Dim StatisticsHash As New Hashtable

        SummaryString = ""
        Dim WordTotal As Int64 = 0
        'Find selected row
        Dim SelectedValue As String = ""
        Try
            ' The selected stack is remembered by its ID in column 5, the StackNumber column built
            ' below, so it can be selected again after rebinding. Any error while reading it means
            ' no reselection.
            If dgvStacks.SelectedRows.Count <> 0 Then SelectedValue = dgvStacks.SelectedRows.Item(0).Cells(5).Value.ToString
        Catch
            SelectedValue = ""
        End Try

        'Do settings check
        Dim sc As New SQLiteCommand("SELECT * FROM Settings", VocabDatabase)
        Dim r As SQLiteDataReader = sc.ExecuteReader
        ' Only the first Settings row is read. Its ProgressInsteadOfCount value decides both the
        ' header and the contents of the fourth column: "1" means percentages, and any other value
        ' means word counts.
        r.Read()

        dgvStacks.DataSource = Nothing
        Dim dset As New DataSet

        dset.Tables.Add()

        Dim s As String = ""
        ' Column order matters, because index 1 (status) is made sortable below and index 5 (stack
        ' ID) is read back to restore the selection.
        dset.Tables(0).Columns.Add(GeneralStrings.GetString("StackName"), s.GetType)
        dset.Tables(0).Columns.Add(GeneralStrings.GetString("StatusorPhase"), s.GetType)
        dset.Tables(0).Columns.Add(GeneralStrings.GetString("WordsTotal"), GetType(Int64))

        If r.Item("ProgressInsteadOfCount").ToString = "1" Then
            dset.Tables(0).Columns.Add("Stack Progress", s.GetType)
        Else
            dset.Tables(0).Columns.Add(GeneralStrings.GetString("WordsLeftinPhase"), s.GetType)
        End If

        dset.Tables(0).Columns.Add(GeneralStrings.GetString("Comments"), s.GetType)

        dset.Tables(0).Columns.Add(GeneralStrings.GetString("StackNumber"), GetType(Int64))

        Dim sdb As SQLiteCommand
        ' An empty filter lists every stack of the language. Otherwise the name must contain the
        ' filter text anywhere; "verb" becomes "%verb%", and the value is passed as a parameter
        ' rather than spliced into the SQL.
        If txtStackLimit.Text = "" Then
            sdb = New SQLiteCommand("SELECT * FROM Stacks WHERE StackLanguage = :lang ORDER BY Name", VocabDatabase)
            sdb.Parameters.Add(New SQLiteParameter(":lang", Language))
        Else
            sdb = New SQLiteCommand("SELECT * FROM Stacks WHERE StackLanguage = :lang AND Name like :limit ORDER BY Name", VocabDatabase)
            sdb.Parameters.Add(New SQLiteParameter(":lang", Language))
            sdb.Parameters.Add(New SQLiteParameter(":limit", "%" & txtStackLimit.Text & "%"))
        End If
        Dim rs As SQLiteDataReader = sdb.ExecuteReader
        While rs.Read
            ' Rows whose name, comments and ID are all empty are skipped, and so are rows without
            ' an ID, since the ID drives the word count, the status and the selection.
            If (rs.Item("Name").ToString & rs.Item("Comments").ToString & rs.Item("ID").ToString <> "") Then
                If (rs.Item("ID").ToString <> "") Then
                    Dim sdb2 As New SQLiteCommand("SELECT COUNT(*) FROM Words WHERE StackID = :id", VocabDatabase)
                    sdb2.Parameters.Add(New SQLiteParameter(":id", rs.Item("ID").ToString))
                    Dim words As String = sdb2.ExecuteScalar.ToString
                    Dim sstatus As StackStatus = ComputeStatus(Int64.Parse(rs.Item("ID").ToString))
                    Dim words_left = ""
                    Dim isPhase As Int32 = 0
                    ' Learning and unattempted stacks count as phase 0; mastering, learned and
                    ' mastered stacks count as phase 1. Expired keeps the default of 0.
                    If sstatus.EqualsStatus(StackStatus.CurrentlyLearning) Or sstatus.EqualsStatus(StackStatus.Unattempted) Then
                        isPhase = 0
                    ElseIf sstatus.EqualsStatus(StackStatus.CurrentlyMastering) Or sstatus.EqualsStatus(StackStatus.Learned) Or sstatus.EqualsStatus(StackStatus.Mastered) Then
                        isPhase = 1
                    End If
                    ' Learned or mastered stacks show "100%" or "-". Unattempted or expired stacks
                    ' show "0%" or the full word count, so an unattempted 40-word stack shows
                    ' "40". Stacks in progress ask CountProgress or CountUnmarkedWords, passing
                    ' True in phase 0.
                    If sstatus.EqualsStatus(StackStatus.Learned) Or sstatus.EqualsStatus(StackStatus.Mastered) Then
                        If r.Item("ProgressInsteadOfCount").ToString = "1" Then
                            words_left = "100%"
                        Else
                            words_left = "-"
                        End If
                    ElseIf sstatus.EqualsStatus(StackStatus.Unattempted) Or sstatus.EqualsStatus(StackStatus.Expired) Then
                        If r.Item("ProgressInsteadOfCount").ToString = "1" Then
                            words_left = "0%"
                        Else
                            words_left = words
                        End If
                    Else
                        If r.Item("ProgressInsteadOfCount").ToString = "1" Then
                            Dim progress As Integer = CountProgress(Int64.Parse(rs.Item("ID").ToString), IIf((isPhase = 0), True, False))
                            words_left = progress.ToString + "%"
                        Else
                            Dim wordsu As Long = CountUnmarkedWords(Int64.Parse(rs.Item("ID").ToString), IIf((isPhase = 0), True, False))
                            words_left = wordsu.ToString
                        End If
                    End If
                    ' The word total is stored as Int64 so that the column sorts numerically.
                    dset.Tables(0).Rows.Add(rs.Item("Name").ToString, sstatus.ToString, Int64.Parse(words), words_left, rs.Item("Comments").ToString, Int64.Parse(rs.Item("ID").ToString))
                    ' Stacks are tallied per status text; two Learned stacks and one Unattempted
                    ' stack give {Learned: 2, Unattempted: 1}.
                    If StatisticsHash.Contains(sstatus.ToString) Then
                        StatisticsHash(sstatus.ToString) = CType(StatisticsHash(sstatus.ToString), Int64) + 1
                    Else
                        StatisticsHash.Add(sstatus.ToString, 1)
                    End If
                    ' Despite its name, WordTotal counts stacks added to the grid, one per row,
                    ' not words; in the example above it ends at 3.
                    WordTotal = WordTotal + 1
                End If
            End If
        End While

        dgvStacks.DataSource = dset.Tables(0)

        dgvStacks.RowHeadersVisible = False
        dgvStacks.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvStacks.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        dgvStacks.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        ' Auto-resize failures are ignored so that the list still appears.
        Try
            dgvStacks.AutoResizeColumns()
            dgvStacks.AutoResizeRows()
        Catch
        End Try
        dgvStacks.ShowCellToolTips = True
        dgvStacks.ShowEditingIcon = False
        dgvStacks.Columns.Item(1).SortMode = DataGridViewColumnSortMode.Automatic
        ColorizeGrid()

        'Reselect
        If SelectedValue = "" And dgvStacks.Rows.Count <> 0 Then
            dgvStacks.Rows.Item(0).Selected = True
        End If

        dgvStacks.ReadOnly = True
        dgvStacks.AllowUserToAddRows = False
        dgvStacks.AllowUserToDeleteRows = False
        rs.Close()

        If SelectedValue <> "" Then Me.doSelectStackID(Long.Parse(SelectedValue))

        ' One StackStatus object is reused. Each call gets the tally, that status's text,
        ' SummaryString (emptied at the start of this refresh) and the stack count, in the fixed
        ' order Expired, Mastered, CurrentlyMastering, Learned, CurrentlyLearning, Unattempted.
        Dim ss = New StackStatus(StackStatus.Expired)
        AddToStatusSummaryString(StatisticsHash, ss.ToString, SummaryString, WordTotal)
        ss.SetInternal(StackStatus.Mastered)
        AddToStatusSummaryString(StatisticsHash, ss.ToString, SummaryString, WordTotal)
        ss.SetInternal(StackStatus.CurrentlyMastering)
        AddToStatusSummaryString(StatisticsHash, ss.ToString, SummaryString, WordTotal)
        ss.SetInternal(StackStatus.Learned)
        AddToStatusSummaryString(StatisticsHash, ss.ToString, SummaryString, WordTotal)
        ss.SetInternal(StackStatus.CurrentlyLearning)
        AddToStatusSummaryString(StatisticsHash, ss.ToString, SummaryString, WordTotal)
        ss.SetInternal(StackStatus.Unattempted)
        AddToStatusSummaryString(StatisticsHash, ss.ToString, SummaryString, WordTotal)

        ' The grid is shown again only after the rebuild, the selection and the summary are
        ' complete.
        dgvStacks.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

End Class
