Imports System.IO


Public Class AllWordsLearnedException
    Inherits Exception
End Class
Public Class NoWordsInStackException
    Inherits Exception
End Class
Public Class MinimumWordsException
    Inherits Exception
End Class

''' <summary>
''' Wraps one of the six integer status codes below and turns it into a localized label from
''' frmSollaNo.GeneralStrings; it can be compared with either a raw code or another StackStatus.
''' </summary>
Public Class StackStatus

    Public Const CurrentlyLearning As Integer = 1
    Public Const CurrentlyMastering As Integer = 2
    Public Const Expired As Integer = 3
    Public Const Learned As Integer = 4
    Public Const Mastered As Integer = 5
    Public Const Unattempted As Integer = 6

    ''' <summary>
    ''' Holds the raw code, which the constructor and SetInternal do not range-check; ToString
    ''' treats any code outside 1 to 6 as Unattempted.
    ''' </summary>
    Private myStatus As Integer

    ''' <summary>
    ''' Builds a heading plus one label per line by moving a single scratch instance through the
    ''' codes in a fixed order (Unattempted, CurrentlyLearning, Learned, CurrentlyMastering,
    ''' Mastered, Expired), not in numeric order; only the last label has no trailing newline.
    ''' </summary>
    Public Shared Function GeneratePossibilitiesList() As String
        Dim outString As String = ""
        outString &= frmSollaNo.GeneralStrings.GetString("PossibleStatuses") & vbNewLine & frmSollaNo.GeneralStrings.GetString("inorder") & vbNewLine & vbNewLine

        Dim tempStatus As New StackStatus(Unattempted)
        outString &= tempStatus.ToString & vbNewLine
        tempStatus.SetInternal(CurrentlyLearning)
        outString &= tempStatus.ToString & vbNewLine
        tempStatus.SetInternal(Learned)
        outString &= tempStatus.ToString & vbNewLine
        tempStatus.SetInternal(CurrentlyMastering)
        outString &= tempStatus.ToString & vbNewLine
        tempStatus.SetInternal(Mastered)
        outString &= tempStatus.ToString & vbNewLine
        tempStatus.SetInternal(Expired)
        outString &= tempStatus.ToString

        Return outString
    End Function

    ''' <summary>
    ''' Friend so that code in the same assembly can reuse one instance, as
    ''' GeneratePossibilitiesList does, without allocating a new StackStatus per label.
    ''' </summary>
    Friend Sub SetInternal(ByVal newStatus As Integer)
        myStatus = newStatus
    End Sub

    Public Overrides Function ToString() As String
        Select Case myStatus
            Case CurrentlyLearning
                Return frmSollaNo.GeneralStrings.GetString("CurrentlyLearning")
            Case CurrentlyMastering
                Return frmSollaNo.GeneralStrings.GetString("CurrentlyMastering")
            Case Expired
                Return frmSollaNo.GeneralStrings.GetString("Expired")
            Case Learned
                Return frmSollaNo.GeneralStrings.GetString("Learned")
            Case Mastered
                Return frmSollaNo.GeneralStrings.GetString("Mastered")
            Case Unattempted
                Return frmSollaNo.GeneralStrings.GetString("Unattempted")
            ' An out-of-range code such as 0 or 7 shows the same text as Unattempted, so the label
            ' alone cannot tell the two apart.
            Case Else
                Return frmSollaNo.GeneralStrings.GetString("Unattempted")
        End Select
    End Function
    ''' <summary>
    ''' An Integer argument is compared with the stored code directly; a StackStatus argument is
    ''' handed our code through EqualsStatus, which lands back in the Integer branch on the other
    ''' instance. Any other type, including Nothing, gives False.
    ''' </summary>
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If TypeOf obj Is Integer Then
            Try
                Dim newStatus As Integer = CType(obj, Integer)
                If newStatus = myStatus Then Return True
            Catch ex As Exception
            End Try
            Return False
        End If
        If TypeOf obj Is StackStatus Then
            Try
                Dim newStatus As StackStatus = CType(obj, StackStatus)
                If newStatus.EqualsStatus(myStatus) Then Return True
            Catch ex As Exception
            End Try
            Return False
        End If
        Return False
    End Function
    Public Sub New(ByVal InitialStatus As Integer)
        myStatus = InitialStatus
    End Sub
    ''' <summary>
    ''' Boxes CompareStatus and routes it through Equals, so Equals(3) and EqualsStatus(3) always
    ''' agree.
    ''' </summary>
    Public Function EqualsStatus(ByVal CompareStatus As Integer) As Boolean
        Return Equals(CompareStatus)
    End Function
End Class

''' <summary>
''' Parses a delimited text file with a header row into in-memory stacks of words (LoadImport), then
''' writes those stacks into the SQLite Stacks and Words tables (FoldIntoDatabase). The Stacks list
''' is the state the two calls share, so LoadImport must run first; FoldIntoDatabase empties the
''' list when it finishes.
''' </summary>
Public Class ImportData

    ''' <summary>
    ''' One stack gathered during import; Name plus Language, compared case-insensitively by
    ''' AttemptAddWord, identify it, and Comments comes from the first row that created it.
    ''' </summary>
    Private Class StackClass
        Public Name As String
        Public Language As String
        Public Comments As String
        Public Words As New ArrayList
        Public Sub New()

        End Sub
        Public Sub New(ByVal inName As String, ByVal inLanguage As String, ByVal inComments As String)
            Name = inName
            Language = inLanguage
            Comments = inComments
        End Sub
        Public Sub AddWord(ByVal English As String, ByVal Foreign As String)
            Dim newWord As New WordClass(English, Foreign)
            Words.Add(newWord)
        End Sub
        Public Sub AddWord(ByVal word As WordClass)
            Words.Add(word)
        End Sub
        ''' <summary>
        ''' Returns the ArrayList count widened to Long.
        ''' </summary>
        Public Function WordCount() As Long
            Return Words.Count
        End Function
    End Class
    ''' <summary>
    ''' One vocabulary pair; the two import_ flags come from the optional learned/mastered columns
    ''' and default to False.
    ''' </summary>
    Private Class WordClass
        Public English As String
        Public Foreign As String
        Public import_Learned As Boolean = False
        Public import_Mastered As Boolean = False
        Public Sub New(ByVal inEnglish As String, ByVal inForeign As String)
            English = inEnglish
            Foreign = inForeign
        End Sub
    End Class

    ''' <summary>
    ''' Shared between LoadImport, which fills it, and FoldIntoDatabase, which drains and clears it.
    ''' </summary>
    Private Stacks As New ArrayList

    ''' <summary>
    ''' Returns True only when the whole file was read; every failure path shows a message box and
    ''' returns False. Stackname and the two fallbacks are used for any row that lacks the matching
    ''' column or is too short to reach it.
    ''' </summary>
    Public Function LoadImport(ByVal filename As String, ByVal Stackname As String, ByVal delim As String, Optional ByVal fallbackStackLanguage As String = "Unknown", Optional ByVal fallbackStackComment As String = "") As Boolean
        Dim InFileStream As TextReader = Nothing
        Try
            Dim newline As String
            ' Drops stacks left from an earlier call, so each import starts from an empty list.
            Stacks.Clear()
            Try
                ' The True argument lets StreamReader detect the encoding from a byte-order mark.
                InFileStream = New StreamReader(filename, True)
            Catch inFileStreamException As Exception
                MsgBox(frmSollaNo.GeneralStrings.GetString("CouldNotImportLONG") & vbNewLine & vbNewLine & "Please close any other program using the file and try again.", MsgBoxStyle.Exclamation, frmSollaNo.GeneralStrings.GetString("CouldNotImport"))
                Return False
            End Try


            ' The first line must be the header; on an empty file ReadLine gives Nothing and the
            ' Split below throws, which ends in the outer Catch and returns False.
            Dim current As String = InFileStream.ReadLine

            ' Only the first character of delim is used as the separator, so a delimiter passed as
            ' "\t," splits on the backslash alone.
            Dim parts() As String = current.Split(delim.Chars(0))


            Dim StackName_Column As Integer = -1
            Dim Language_Column As Integer = -1
            Dim Comments_Column As Integer = -1
            Dim English_Column As Integer = -1
            Dim Foreign_Column As Integer = -1
            Dim learned_column As Integer = -1
            Dim mastered_column As Integer = -1
            ' Header names are trimmed and lower-cased before matching, so " English " and "ENG"
            ' both map to the English column; if a name appears twice, the later column wins.
            For i As Integer = 0 To parts.Length - 1
                Dim lowerStr As String
                lowerStr = parts(i).Trim.ToLower
                If lowerStr = "stack" Or lowerStr = "stackname" Then
                    StackName_Column = i
                ElseIf lowerStr = "lang" Or lowerStr = "language" Then
                    Language_Column = i
                ElseIf lowerStr = "english" Or lowerStr = "eng" Or lowerStr = "l1" Then
                    English_Column = i
                ElseIf lowerStr = "foreign" Or lowerStr = "for" Or lowerStr = "foriegn" Or lowerStr = "spanish" Or lowerStr = "russian" Or lowerStr = "portuguese" Or lowerStr = "french" Or lowerStr = "latin" Or lowerStr = "italian" Or lowerStr = "l2" Or lowerStr = "target" Then
                    Foreign_Column = i
                ElseIf lowerStr = "comment" Or lowerStr = "comments" Or lowerStr = "note" Or lowerStr = "notes" Then
                    Comments_Column = i
                ElseIf lowerStr = "learned" Then
                    learned_column = i
                ElseIf lowerStr = "mastered" Then
                    mastered_column = i
                End If
            Next

            ' The English and foreign columns are the only required ones; without either, the
            ' import stops before any row is read.
            If Not English_Column <> -1 Then
                MsgBox(frmSollaNo.GeneralStrings.GetString("NoL1ColumnLONG"), MsgBoxStyle.Critical, frmSollaNo.GeneralStrings.GetString("NoL1Column"))
                InFileStream.Close()
                Return False
            End If
            If Foreign_Column = -1 Then
                MsgBox(frmSollaNo.GeneralStrings.GetString("NoL2ColumnLONG"), MsgBoxStyle.Critical, frmSollaNo.GeneralStrings.GetString("NoL2Column"))
                InFileStream.Close()
                Return False
            End If

            newline = InFileStream.ReadLine
            While Not newline Is Nothing

                ' Blank or whitespace-only lines are skipped, and so are rows with too few fields
                ' to reach both required columns.
                If Not newline.Trim = "" Then
                    Dim vocabParts() As String = newline.Split(delim.Chars(0))

                    If vocabParts.Length > English_Column And vocabParts.Length > Foreign_Column Then


                        Dim newWord As New WordClass(vocabParts(English_Column), vocabParts(Foreign_Column))
                        Dim addable As Boolean = False



                        Dim comment As String
                        Dim language As String
                        ' Each optional column falls back to the caller's value when it is absent
                        ' from the header or the row is too short, e.g. a header with five columns
                        ' and a row with three fields uses fallbackStackComment if comments sit in
                        ' column 4.
                        If Language_Column = -1 Then
                            language = fallbackStackLanguage
                        Else
                            If Not vocabParts.Length > Language_Column Then
                                language = fallbackStackLanguage
                            Else
                                language = vocabParts(Language_Column)
                            End If
                        End If
                        If Comments_Column = -1 Then
                            comment = fallbackStackComment
                        Else
                            If Not vocabParts.Length > Comments_Column Then
                                comment = fallbackStackComment
                            Else
                                comment = vocabParts(Comments_Column)
                            End If
                        End If
                        Dim StackNameCol As String
                        If StackName_Column = -1 Then
                            StackNameCol = Stackname
                        Else
                            If Not vocabParts.Length > StackName_Column Then
                                StackNameCol = Stackname
                            Else
                                StackNameCol = vocabParts(StackName_Column)
                            End If
                        End If
                        ' A flag counts as set for any value other than "0", "no" or "false" after
                        ' trimming and lower-casing, so "yes", "1" and "x" all mark the word.
                        Try
                            If Not learned_column = -1 AndAlso vocabParts.Length > learned_column Then
                                If Not vocabParts(learned_column).Trim.ToLower = "0" And Not vocabParts(learned_column).Trim.ToLower = "no" And Not vocabParts(learned_column).Trim.ToLower = "false" Then
                                    newWord.import_Learned = True
                                End If
                            End If
                            If Not mastered_column = -1 AndAlso vocabParts.Length > mastered_column Then
                                If Not vocabParts(mastered_column).Trim.ToLower = "0" And Not vocabParts(mastered_column).Trim.ToLower = "no" And Not vocabParts(mastered_column).Trim.ToLower = "false" Then
                                    newWord.import_Mastered = True
                                End If
                            End If
                        Catch
                        End Try
                        ' Rows are grouped by the stack-name column, so one file can produce
                        ' several stacks.
                        AttemptAddWord(Stacks, StackNameCol, newWord, language, comment)


                    End If
                End If

                newline = InFileStream.ReadLine
            End While

            InFileStream.Close()

            Return True
        Catch importException As Exception
            If InFileStream IsNot Nothing Then InFileStream.Close()
            MsgBox("A problem was encountered while importing the data." & vbNewLine & vbNewLine & "If you would like, you may e-mail the file to support@vocabhelp.example for assistance.", MsgBoxStyle.Exclamation, "Problem Encountered")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Appends the word to the first stack whose name and language match ignoring case; otherwise
    ''' it creates a stack that takes this row's comment, so comments on later rows of the same
    ''' stack are ignored.
    ''' </summary>
    Private Sub AttemptAddWord(ByRef stacks As ArrayList, ByVal StackName As String, ByVal NewWord As WordClass, ByVal language As String, ByVal comment As String)
        For i As Integer = 0 To stacks.Count - 1
            If CType(stacks(i), StackClass).Name.ToLower = StackName.ToLower And CType(stacks(i), StackClass).Language.ToLower = language.ToLower Then
                'push this word to existing stack

                CType(stacks(i), StackClass).AddWord(NewWord)
                Return
            End If
        Next


        Dim newstack As New StackClass(StackName, language, comment)
        newstack.AddWord(NewWord)
        stacks.Add(newstack)
    End Sub

    ''' <summary>
    ''' Writes every loaded stack and its words, splitting large stacks into parts of AutoSplitAt
    ''' words each. The two ByRef counts are filled only when the caller passes in a value other
    ''' than -1, which is also the default. Each count is the sum of rows reported by
    ''' ExecuteNonQuery.
    ''' </summary>
    Public Sub FoldIntoDatabase(ByVal AutoSplitAt As Integer, ByVal VocabDB As SQLite.SQLiteConnection, Optional ByRef NumberStacksAdded As Integer = -1, Optional ByRef NumberWordsAdded As Integer = -1)
        Dim AddedWordCount As Integer = 0
        Dim AddedStackCount As Integer = 0

        ' Zero means no splitting: no list can hold more than Integer.MaxValue words.
        If AutoSplitAt = 0 Then AutoSplitAt = Integer.MaxValue

        For i As Integer = 0 To Stacks.Count - 1
            Dim targetStack As StackClass = CType(Stacks(i), StackClass)


            Dim newStackCommand As New SQLite.SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@NAME, @LANG, @CMNT)", VocabDB)
            newStackCommand.Parameters.AddWithValue("@NAME", targetStack.Name)
            newStackCommand.Parameters.AddWithValue("@LANG", targetStack.Language)
            newStackCommand.Parameters.AddWithValue("@CMNT", targetStack.Comments)
            AddedStackCount += newStackCommand.ExecuteNonQuery

            ' The new stack's ID is read back as the largest ID in the table, so this relies on
            ' each insert producing the highest ID.
            Dim lastIDcmd As New SQLite.SQLiteCommand("SELECT MAX(ID) FROM Stacks", VocabDB)
            Dim StackID As Long = Long.Parse(lastIDcmd.ExecuteScalar.ToString)

            ' Example with 25 words and AutoSplitAt 10: words 0 to 9 go into the stack under its
            ' own name, word 10 opens "Name part 02" for words 10 to 19, and word 20 opens "Name
            ' part 03" for words 20 to 24.
            If targetStack.Words.Count > AutoSplitAt Then
                Dim currentPart As Integer = 1
                For i2 As Integer = 0 To targetStack.Words.Count - 1
                    Dim w As WordClass = CType(targetStack.Words(i2), WordClass)


                    ' The check on i2 = 0 stops a new part opening before the first word, since 0
                    ' Mod n is 0.
                    If i2 Mod AutoSplitAt = 0 And Not i2 = 0 Then

                        ' Part numbers start at 2 because the first chunk keeps the plain stack
                        ' name; the "00" format gives two digits, e.g. "part 02".
                        currentPart += 1

                        Dim newStackCommand2 As New SQLite.SQLiteCommand("INSERT INTO Stacks (Name, StackLanguage, Comments) VALUES (@NAME, @LANG, @CMNT)", VocabDB)
                        newStackCommand2.Parameters.AddWithValue("@NAME", targetStack.Name & " part " & currentPart.ToString("00"))
                        newStackCommand2.Parameters.AddWithValue("@LANG", targetStack.Language)
                        newStackCommand2.Parameters.AddWithValue("@CMNT", targetStack.Comments)
                        AddedStackCount += newStackCommand2.ExecuteNonQuery

                        Dim lastIDcmd2 As New SQLite.SQLiteCommand("SELECT MAX(ID) FROM Stacks", VocabDB)
                        ' StackID now points at the new part, so this word and the words after it
                        ' go there until the next boundary.
                        StackID = Long.Parse(lastIDcmd2.ExecuteScalar.ToString)


                        Dim cmdWordInsert As String = "INSERT INTO Words (StackID, English, Target, Learned, Mastered, ShownBefore) VALUES (@SID, @ENGL, @FORE, @LRND, @MSTRD, @SHWN)"
                        Dim InsertWordCommand = New SQLite.SQLiteCommand(cmdWordInsert, VocabDB)

                        InsertWordCommand.Parameters.AddWithValue("@SID", Long.Parse(StackID.ToString))

                        InsertWordCommand.Parameters.AddWithValue("@ENGL", w.English)
                        InsertWordCommand.Parameters.AddWithValue("@FORE", w.Foreign)
                        InsertWordCommand.Parameters.AddWithValue("@LRND", IIf(w.import_Learned, "1", "0"))
                        InsertWordCommand.Parameters.AddWithValue("@MSTRD", IIf(w.import_Mastered, "1", "0"))
                        ' ShownBefore is set whenever either imported flag is set, so a learned or
                        ' mastered word is not treated as new.
                        InsertWordCommand.Parameters.AddWithValue("@SHWN", IIf(w.import_Mastered Or w.import_Learned, "1", "0"))
                        AddedWordCount += InsertWordCommand.ExecuteNonQuery


                    Else

                        Dim cmdWordInsert As String = "INSERT INTO Words (StackID, English, Target, Learned, Mastered, ShownBefore) VALUES (@SID, @ENGL, @FORE, @LRND, @MSTRD, @SHWN)"
                        Dim InsertWordCommand = New SQLite.SQLiteCommand(cmdWordInsert, VocabDB)

                        InsertWordCommand.Parameters.AddWithValue("@SID", Long.Parse(StackID.ToString))

                        InsertWordCommand.Parameters.AddWithValue("@ENGL", w.English)
                        InsertWordCommand.Parameters.AddWithValue("@FORE", w.Foreign)
                        InsertWordCommand.Parameters.AddWithValue("@LRND", IIf(w.import_Learned, "1", "0"))
                        InsertWordCommand.Parameters.AddWithValue("@MSTRD", IIf(w.import_Mastered, "1", "0"))
                        InsertWordCommand.Parameters.AddWithValue("@SHWN", IIf(w.import_Mastered Or w.import_Learned, "1", "0"))
                        AddedWordCount += InsertWordCommand.ExecuteNonQuery
                    End If
                Next
            Else


                ' Stacks at or below the split size go into the single stack row made above.
                For i2 As Integer = 0 To targetStack.Words.Count - 1
                    Dim w As WordClass = CType(targetStack.Words(i2), WordClass)


                    Dim cmdWordInsert As String = "INSERT INTO Words (StackID, English, Target, Learned, Mastered, ShownBefore) VALUES (@SID, @ENGL, @FORE, @LRND, @MSTRD, @SHWN)"
                    Dim InsertWordCommand = New SQLite.SQLiteCommand(cmdWordInsert, VocabDB)

                    InsertWordCommand.Parameters.AddWithValue("@SID", Long.Parse(StackID.ToString))

                    InsertWordCommand.Parameters.AddWithValue("@ENGL", w.English)
                    InsertWordCommand.Parameters.AddWithValue("@FORE", w.Foreign)
                    InsertWordCommand.Parameters.AddWithValue("@LRND", IIf(w.import_Learned, "1", "0"))
                    InsertWordCommand.Parameters.AddWithValue("@MSTRD", IIf(w.import_Mastered, "1", "0"))
                    InsertWordCommand.Parameters.AddWithValue("@SHWN", IIf(w.import_Mastered Or w.import_Learned, "1", "0"))
                    AddedWordCount += InsertWordCommand.ExecuteNonQuery

                Next
            End If

            ' Each word list and then the whole list are cleared after writing, so a second call
            ' without a fresh LoadImport inserts nothing.
            CType(Stacks(i), StackClass).Words.Clear()
        Next
        Stacks.Clear()

        If Not NumberStacksAdded = -1 Then NumberStacksAdded = AddedStackCount
        If Not NumberWordsAdded = -1 Then NumberWordsAdded = AddedWordCount


    End Sub

End Class

Public Class clsKeys
    ''' <summary>
    ''' A lookup table of 39 characters; ToKey indexes it with a running total taken modulo its
    ''' length.
    ''' </summary>
    Private Const vals As String = "AZV3ITH0WSJ9UF1DB24KR5MP6ONEX2G7QL0CY18"

    ''' <summary>
    ''' Builds a 14-character key: the first seven are the seven letters from PrepString, and each
    ''' of the last seven is a table character chosen by a running total over those letters taken in
    ''' reverse. Any exception results in an empty key.
    ''' </summary>
    Private Shared Function ToKey(ByVal n As String) As String
        Dim total, k, x As Integer
        Dim str As String

        Try
            str = PrepString(n)
            Dim i() As Char
            Dim s As Integer = str.Length
            i = str.ToCharArray
            ' Grows the seven-letter array to 14 slots while keeping the letters, leaving slots 7
            ' to 13 for the derived characters.
            ReDim Preserve i(13)
            For k = 0 To 6
                ' Works backward from the seventh letter, each letter adding its alphabet position
                ' plus 7. For "ABCDEFG" the totals are 13, 25, 36, then 46 Mod 39 = 7, and the
                ' characters at those indices fill slots 7, 8, 9, 10.
                x = Asc(i(6 - k)) - 65 + 7 'Asc("A")
                total += x
                total = total Mod vals.Length
                i(k + 7) = vals(total)
            Next
            str = New String(i)
        Catch
            str = ""
        End Try

        Return str
    End Function

    ''' <summary>
    ''' Keeps only A to Z after upper-casing, stopping at seven letters, so digits, spaces and
    ''' accented letters are dropped. Shorter results are padded to seven characters from Rnd, so
    ''' for those names the key is not the same from call to call.
    ''' </summary>
    Private Shared Function PrepString(ByVal str As String) As String
        Dim str2() As Char
        Dim c1, c2 As Integer
        Dim largest As Long

        largest = str.Length
        c2 = largest
        c1 = 0
        str.ToUpper()
        str2 = str.ToUpper().ToCharArray
        Dim myStr As String = ""
        For i As Integer = 0 To str2.Length - 1
            Select Case str2(i)
                Case "A"c To "Z"c
                    myStr &= str2(i)
            End Select
            If myStr.Length = 7 Then Exit For
        Next
        Randomize()
        For i As Integer = myStr.Length To 6
            myStr += Chr(CInt(Rnd()) * 26 + 64)
        Next

        Return myStr
    End Function

    ''' <summary>
    ''' Recomputes the key from n and reports whether it is exactly c, a case-sensitive ordinal
    ''' string comparison.
    ''' </summary>
    Public Shared Function FromKey(ByVal n As String, ByVal c As String) As Boolean
        If ToKey(n) = c Then Return True
        Return False

    End Function

End Class
