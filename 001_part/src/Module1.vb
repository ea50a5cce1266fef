' Starts the game and keeps its two top-ten score files. main blocks a second running copy, probes
' the working folder by creating and deleting a file, warns on low free space, deletes any
' malformed score file, then runs the Welcome form. Data1.bin holds a count byte followed by
' 35-byte records (30 name bytes, seconds, minutes, total seconds as Int16, level), ranked by
' level and then by time; Data2.bin uses 34-byte records without the level and is ranked by time
' alone. IsGood checks whether a result would qualify, SaveSetting stages the new record in a Temp
' file, and InsertSeg/MoveNameTo rebuild the list in a NewData file that then replaces the
' original.
Option Strict On
Option Explicit On

Imports System.IO
Imports System.Globalization

Module Module1
    ''' <summary>
    ''' A Module's Public members act as shared globals, so any form in the project can read and set
    ''' these without a qualifier.
    ''' </summary>
    Public Level As Byte
    Public ShowBest As Byte
    Public TotalSec As Byte
    Public TotalMin As Byte
    Public StudName As String
    Public IsOldStud As Byte
    

    ''' <summary>
    ''' Entry point. Every check runs before any form is shown, and a failing check either returns
    ''' without starting the message loop or ends the process with End.
    ''' </summary>
    Public Sub main()
        Dim RunCount As Byte = 0
        Dim PrsCurrent As Process = Process.GetCurrentProcess
        Dim Prs() As Process = Process.GetProcessesByName(PrsCurrent.ProcessName)
        Dim Prs2 As Process

        ' GetProcessesByName includes the current process, so RunCount is 1 when this copy runs
        ' alone and 2 when one other copy is running.
        For Each Prs2 In Prs
            RunCount += CByte(1)
        Next

        If RunCount > 1 Then
            MessageBox.Show("يوجد نسخة أخرى من البرنامج تعمل في الذاكرة", "خطأ", _
            MessageBoxButtons.OK, MessageBoxIcon.Information, _
            MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
            ' No form has been shown yet, so after these calls main falls through to its end and
            ' the process exits.
            PrsCurrent.CloseMainWindow()
            PrsCurrent.Close()
        Else

            Try
                ' Creating and deleting a scratch file in the current directory shows whether the
                ' folder can be written. The score files later use the same relative paths, so any
                ' failure here, such as access denied, ends the program with End before they are
                ' touched.
                Dim TmpFileStream As New FileStream("Tmp.bin", FileMode.OpenOrCreate)
                TmpFileStream.Close()
                File.Delete("Tmp.bin")
            Catch
                MessageBox.Show("يجب أن تنقل مجلد البرنامج إلى القرص الصلب لتتمكن من تشغيله", "خطأ", _
                MessageBoxButtons.OK, MessageBoxIcon.Error, _
                MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
                End
            End Try

            ' The root of the current directory names the drive whose free space is measured, for
            ' example C:\ for C:\Game.
            Dim DriveName As String = My.Computer.FileSystem.CurrentDirectory
            DriveName = Directory.GetDirectoryRoot(DriveName)
            Dim FreeSpace As Long = My.Computer.FileSystem.GetDriveInfo(DriveName).TotalFreeSpace
            ' The threshold is 5,000,000 bytes. The prompt defaults to No, and choosing No ends
            ' the program before the score files are touched.
            If FreeSpace < 5000000L Then
                Dim DialogR As DialogResult
                DialogR = MessageBox.Show("المساحة الحرة المتبقية قليلة ، " & _
                "قد تفقد بعض البيانات في هذا البرنامج إذا لم تقم بتوفير مساحة أكبر ، هل تريد الاستمرار ؟", "تنبيه", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Information, _
                MessageBoxDefaultButton.Button2, MessageBoxOptions.RightAlign)
                If DialogR = DialogResult.No Then End
            End If

            ' Both checks delete a score file whose size does not match one to ten whole records,
            ' so the game starts with either a well-formed file or none.
            CheckDataFile1()
            CheckDataFile2()


            Application.EnableVisualStyles()
            Dim Frm As New Welcome
            Application.Run(Frm)

        End If

    End Sub

    ''' <summary>
    ''' Scans every culture for the one whose English name matches and switches the keyboard input
    ''' language to it. It returns False when no such culture is listed and leaves the input
    ''' language unchanged.
    ''' </summary>
    Public Function ChangeLanguageToArabic() As Boolean
        Dim CulInf() As CultureInfo = CultureInfo.GetCultures(CultureTypes.AllCultures)
        Dim CulInf2 As CultureInfo

        For Each CulInf2 In CulInf
            If CulInf2.EnglishName = "Arabic (Saudi Arabia)" Then
                InputLanguage.CurrentInputLanguage = InputLanguage.FromCulture(CulInf2)
                Return True
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns True when a result of Lev and Min:Sec would enter the level list. A missing or
    ''' malformed file, or one with fewer than ten records, qualifies at once. Otherwise records are
    ''' checked in stored order for the first one the result beats: a lower level, or the same level
    ''' with more total seconds.
    ''' </summary>
    Public Function IsGood1(ByVal Sec As Byte, ByVal Min As Byte, ByVal Lev As Byte) As Boolean
        Dim AllSec As Short = GetAllSecond(Min, Sec)
        Dim FStream As FileStream
        Dim BReader As BinaryReader
        Dim ScoreLevel As Byte 'مستوى الأفضلية
        Dim ScoreAllSec As Short 'الوقت الكلي للأفضلية
        Dim DataNum As Byte 'عدد البيانات

        If CheckDataFile1() = False Then
            Return True  'لأن الملف تبين أنه يحتوي على خطأ
        End If

        ' CheckDataFile1 has just confirmed that the file exists with one to ten records, so
        ' OpenOrCreate opens the existing file here.
        FStream = New FileStream("Data1.bin", FileMode.OpenOrCreate)
        BReader = New BinaryReader(FStream)
        DataNum = BReader.ReadByte
        
        If DataNum < 10 Then
            'إذا كانت عدد البيانات أقل من عشرة فهذا يعني أنه أفضل من الباقي
            BReader.Close()
            Return True
        End If

        Dim I As Byte
        For I = 1 To DataNum
            ' Offset 33 + 35*(I-1) skips the count byte, then I-1 records, then the 30 name bytes
            ' and the Sec/Min bytes to reach total seconds; the level byte follows it. For I = 3
            ' the offset is 33 + 70 = 103.
            BReader.BaseStream.Position = 33 + 35 * (I - 1)
            ScoreAllSec = BReader.ReadInt16
            ScoreLevel = BReader.ReadByte

            'إذا كان مستوى اللاعب الحالي أعلى من المستوى الذي وصل إليه اللاعب في العينة 
            If Lev > ScoreLevel Then
                Exit For
            End If

            'إذا كان مستوى اللاعب الحالي مساوياً لمستوى الأفضلية والوقت المستغرق أقل من المضاف لأفضلية
            If Lev = ScoreLevel And AllSec < ScoreAllSec Then
                Exit For
            End If
        Next
        BReader.Close()

        If I <= DataNum Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Records Name with Lev and Min:Sec in Data1.bin. When MemExist is False it writes a
    ''' one-record file directly. Otherwise it stages the new 35-byte record in Temp1.bin, scans the
    ''' list, and hands the change to MoveNameTo1 or InsertSeg1, which read that staged record.
    ''' </summary>
    Public Sub SaveSetting1(ByVal Name As String, ByVal Sec As Byte, ByVal Min As Byte, ByVal Lev As Byte)
        Dim MemExist As Boolean = File.Exists("Data1.bin") And (GetFileSize("Data1.bin") > 0)

        If MemExist Then
            Dim FStream As FileStream
            Dim TmpStream As FileStream
            Dim BReader As BinaryReader
            Dim TmpWriter As BinaryWriter
            Dim NameChar As Char

            FStream = New FileStream("Data1.bin", FileMode.OpenOrCreate)
            TmpStream = New FileStream("Temp1.bin", FileMode.OpenOrCreate)
            BReader = New BinaryReader(FStream)
            TmpWriter = New BinaryWriter(TmpStream)
            Dim I As Byte

            ' Names are stored as 30 single bytes: each character goes through Asc, longer names
            ' are cut at 30, and shorter ones are padded with zeros, which later mark the end of
            ' the name.
            For I = 0 To 29

                If I < Name.Length Then
                    NameChar = CChar(Name.Substring(I, 1))
                    TmpWriter.Write(CByte(Asc(NameChar)))
                Else
                    TmpWriter.Write(CByte(0))
                End If

            Next

            ' Record layout after the name: seconds, minutes, total seconds as a two-byte Int16,
            ' then level; 30 + 1 + 1 + 2 + 1 = 35 bytes.
            TmpWriter.Write(Sec)
            TmpWriter.Write(Min)
            TmpWriter.Write(GetAllSecond(Min, Sec))
            TmpWriter.Write(Lev)

            ' Closing here flushes Temp1.bin so InsertSeg1 can reopen and read it.
            TmpWriter.Close()

            Dim SegCount As Byte = 0  'عدد قطع البيانات
            Dim NameExist As Byte = 0  'تبين في حال كان الأسم موجود من قبل
            Dim NameNum As Byte 'يحسب رقم القطعة في حال وكان الأسم موجود من قبل
            Dim BestExist As Byte = 0 'في حال وجد هذا الاسم لايكون 1
            Dim CurrentChar As Char
            Dim CurrentName As String
            Dim AllSec As Short
            Dim LevelInSeg As Byte
            Dim SegNum As Byte


            ' The reader now sits at record 1. Each pass reads name bytes up to the first zero,
            ' then jumps to the record's total-seconds field; reading the level leaves the
            ' position at the start of the next record.
            SegCount = BReader.ReadByte
            If SegCount < 10 Then
                'إذا كان عدد القطع أقل من 10 
                For SegNum = 1 To SegCount
                    CurrentName = ""
                    CurrentChar = Chr(BReader.ReadByte)
                    CurrentName &= CurrentChar

                    Do While Not CurrentChar = CChar(vbNullChar)
                        CurrentChar = Chr(BReader.ReadByte)
                        If Not CurrentChar = CChar(vbNullChar) Then CurrentName &= CurrentChar
                    Loop

                    BReader.BaseStream.Position = 33 + 35 * (SegNum - 1)
                    AllSec = BReader.ReadInt16
                    LevelInSeg = BReader.ReadByte

                    ' NameNum keeps the first record with the same name. BestExist keeps the first
                    ' record the new result beats, or 0 if none, using the same rule as IsGood1.
                    If CurrentName = Name And NameExist = 0 Then
                        'أي كان الأسم موجود من قبل
                        NameExist = 1
                        NameNum = SegNum
                    End If

                    'إذا كان المستوى الذي وصل اليه اللاعب الحالي أعلى من 
                    'المستوى الذي وصل إليه اللاعب في العينة مع الأخذ بالاعتبار 
                    'أن الفراغ الأول لم يحفظ فيه بعد
                    If Lev > LevelInSeg And BestExist = 0 Then
                        BestExist = SegNum
                    End If

                    'إذا كان مستوى اللاعب الحالي مساوياً لأفضلية
                    ' وأن الفراغ الأول لم يخزن فيه سابقاً
                    ' والوقت المستغرق أقل من الوقت المستغرق في عينة من العينات
                    If Lev = LevelInSeg And BestExist = 0 And GetAllSecond(Min, Sec) < AllSec Then
                        BestExist = SegNum
                    End If

                Next
                BReader.Close()

                ' The old record is moved only when it sits at or after the slot the result now
                ' beats; removing it first then does not shift BestExist. Example: old record at 5
                ' and a beaten slot at 2 means record 5 is removed and the new record goes in at
                ' 2.
                If NameExist = 1 And BestExist <> 0 And NameNum >= BestExist Then
                    MoveNameTo1(NameNum, BestExist)
                End If

                If NameExist = 0 Then
                    ' A new name goes in at the first record it beats; if it beats none, after
                    ' the loop SegNum equals SegCount + 1 and it is appended.
                    InsertSeg1(If(BestExist = 0, SegNum, BestExist))
                End If

                Try
                    File.Delete("Temp1.bin")
                Catch
                End Try

            Else
                'إذا كان عدد البيانات 10 أو أكثر

                For SegNum = 1 To SegCount
                    CurrentName = ""
                    CurrentChar = Chr(BReader.ReadByte)
                    CurrentName &= CurrentChar

                    Do While Not CurrentChar = CChar(vbNullChar)
                        CurrentChar = Chr(BReader.ReadByte)
                        If Not CurrentChar = CChar(vbNullChar) Then
                            CurrentName &= CurrentChar
                        End If

                    Loop

                    BReader.BaseStream.Position = 33 + 35 * (SegNum - 1)
                    AllSec = BReader.ReadInt16
                    LevelInSeg = BReader.ReadByte

                    If CurrentName = Name And NameExist = 0 Then
                        'أي كان الأسم موجود من قبل
                        NameExist = 1
                        NameNum = SegNum
                    End If

                    'إذا كان المستوى الذي وصل اليه اللاعب الحالي أعلى من 
                    'المستوى الذي وصل إليه اللاعب في العينة مع الأخذ بالاعتبار 
                    'أن الفراغ الأول لم يحفظ فيه بعد
                    If Lev > LevelInSeg And BestExist = 0 Then
                        BestExist = SegNum
                    End If

                    'إذا كان مستوى اللاعب الحالي مساوياً لأفضلية
                    ' وأن الفراغ الأول لم يخزن فيه سابقاً
                    ' والوقت المستغرق أقل من الوقت المستغرق في عينة من العينات
                    If Lev = LevelInSeg And BestExist = 0 And GetAllSecond(Min, Sec) < AllSec Then
                        BestExist = SegNum
                    End If

                Next
                BReader.Close()

                If NameExist = 1 And BestExist > 0 And NameNum >= BestExist Then
                    MoveNameTo1(NameNum, BestExist)
                End If

                If BestExist <> 0 And NameExist = 0 Then
                    InsertSeg1(BestExist)
                End If

            End If

            ' Temp1.bin is removed once used. A failed delete is ignored, and the next save
            ' rewrites its 35 bytes anyway.
            Try
                File.Delete("Temp1.bin")
            Catch
            End Try

        Else

            Dim FStream As FileStream
            Dim FWriter As BinaryWriter
            ' CreateNew starts a file with count 1 and one record, and it requires that the file
            ' does not already exist.
            FStream = New FileStream("Data1.bin", FileMode.CreateNew)
            FWriter = New BinaryWriter(FStream)
            FWriter.Write(CByte(1))

            Dim I As Byte

            For I = 0 To 29

                If I < Name.Length Then
                    Dim CurrentByte As Byte = CByte(Asc(Name.Substring(I, 1)))
                    FWriter.Write(CurrentByte)
                Else
                    FWriter.Write(CByte(0))

                End If

            Next

            FWriter.Write(Sec)
            FWriter.Write(Min)
            FWriter.Write(GetAllSecond(Min, Sec))
            FWriter.Write(Lev)
            FWriter.Close()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds Data1.bin in NewData1.bin with the staged Temp1.bin record at position SegNum, then
    ''' swaps the new file in. Temp1.bin must already hold the record. Below ten records the count
    ''' grows by one and every old record is kept, shifted down past SegNum. At ten or more the
    ''' count stays the same, so the last old record is dropped. Example: ten records and SegNum 3
    ''' give old 1, old 2, new, then old 3 to 9.
    ''' </summary>
    Private Sub InsertSeg1(ByVal SegNum As Byte)
        Dim FStream As New FileStream("Data1.bin", FileMode.OpenOrCreate)
        Dim FStream2 As New FileStream("Temp1.bin", FileMode.OpenOrCreate)
        Dim FStream3 As New FileStream("NewData1.bin", FileMode.OpenOrCreate)
        Dim BReader As New BinaryReader(FStream)
        Dim BReader2 As New BinaryReader(FStream2)
        Dim BWriter As New BinaryWriter(FStream3)
        Dim TempBytes(34) As Byte
        Dim ExistBytes(34) As Byte
        Dim I As Byte

        TempBytes = BReader2.ReadBytes(35)
        BReader2.Close()

        Dim DataNum As Byte = BReader.ReadByte
        If DataNum < 10 Then
            BWriter.Write(CByte(DataNum + 1))
            For I = 1 To CByte(DataNum + 1)
                If I = SegNum Then
                    BWriter.Write(TempBytes)
                Else
                    ExistBytes = BReader.ReadBytes(35)
                    BWriter.Write(ExistBytes)
                End If
            Next
            BReader.Close()
            BWriter.Close()
            ' Both streams are closed first because an open handle on either file would make
            ' Delete and Move fail.
            File.Delete("Data1.bin")
            File.Move("NewData1.bin", "Data1.bin")
        Else
            BWriter.Write(DataNum)
            For I = 1 To DataNum
                If I = SegNum Then
                    BWriter.Write(TempBytes)
                Else
                    ExistBytes = BReader.ReadBytes(35)
                    BWriter.Write(ExistBytes)
                End If
            Next
            BReader.Close()
            BWriter.Close()
            File.Delete("Data1.bin")
            File.Move("NewData1.bin", "Data1.bin")

        End If

        TempBytes = Nothing
        ExistBytes = Nothing
    End Sub

    ''' <summary>
    ''' Removes record OldSegNum, writes the count minus one, then calls InsertSeg1 to put the
    ''' staged record at NewSegNum. For a valid file of up to ten records the shortened list has
    ''' fewer than ten, so InsertSeg1 takes its growing path and the count returns to its old value:
    ''' 10 becomes 9 and then 10 again.
    ''' </summary>
    Private Sub MoveNameTo1(ByVal OldSegNum As Byte, ByVal NewSegNum As Byte)
        Dim FStream As New FileStream("Data1.bin", FileMode.OpenOrCreate)
        Dim FStream2 As New FileStream("NewData1.bin", FileMode.OpenOrCreate)
        Dim BReader As New BinaryReader(FStream)
        Dim BWriter As New BinaryWriter(FStream2)
        Dim Bytes(34) As Byte
        Dim DataNum As Byte = BReader.ReadByte
        Dim I As Byte
        BWriter.Write(CByte(DataNum - 1))

        For I = 1 To DataNum
            Bytes = BReader.ReadBytes(35)
            If Not I = OldSegNum Then
                BWriter.Write(Bytes)
            End If
        Next

        BReader.Close()
        BWriter.Close()
        File.Delete("Data1.bin")
        File.Move("NewData1.bin", "Data1.bin")

        Bytes = Nothing

        InsertSeg1(NewSegNum)

    End Sub

    ''' <summary>
    ''' A valid Data1.bin is one count byte plus one to ten 35-byte records, that is 36, 71, up to
    ''' 351 bytes. Any other size, including a missing file (GetFileSize gives -1), returns False
    ''' and the file is deleted, so later saves start afresh. The count byte itself is not compared
    ''' with the size.
    ''' </summary>
    Public Function CheckDataFile1() As Boolean
        Dim FlagFile1 As Boolean = False
        Dim SizeFile1 As Long
        Dim I As Byte

        For I = 0 To 9
            SizeFile1 = GetFileSize("Data1.bin")
            If SizeFile1 = (36 + I * 35) Then
                FlagFile1 = True
            End If
        Next

        If FlagFile1 = False Then
            Try
                File.Delete("Data1.bin")
            Catch
            End Try
        End If

        Return FlagFile1

    End Function

    'الملف الثاني
    Public Function IsGood2(ByVal Sec As Byte, ByVal Min As Byte) As Boolean
        ' Like IsGood1 but for Data2.bin, ranked only by total seconds. A result qualifies when
        ' the file is missing or malformed, has fewer than ten records, or has a record with more
        ' seconds than the result.
        Dim AllSec As Short = GetAllSecond(Min, Sec)
        Dim FStream As FileStream
        Dim BReader As BinaryReader
        Dim ScoreAllSec As Short 'السجل الأعلى
        Dim DataNum As Byte 'عدد البيانات

        If CheckDataFile2() = False Then
            Return True  'لأن الملف تبين أنه يحتوي على خطأ
        End If

        
        FStream = New FileStream("Data2.bin", FileMode.OpenOrCreate)
        BReader = New BinaryReader(FStream)
        DataNum = BReader.ReadByte

        If DataNum < 10 Then
            'إذا كانت عدد البيانات أقل من عشرة فهذا يعني أنه أفضل من الباقي
            BReader.Close()
            Return True
        End If

        Dim I As Byte
        For I = 1 To DataNum
            ' Records here are 34 bytes, so total seconds sits at 33 + 34*(I-1); for I = 3 that is
            ' 101.
            BReader.BaseStream.Position = 33 + 34 * (I - 1)
            ScoreAllSec = BReader.ReadInt16

            'إذا كان الوقت المستغرق أقل من المضاف للأفضلية
            If AllSec < ScoreAllSec Then
                Exit For
            End If
        Next
        BReader.Close()

        If I <= DataNum Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Data2.bin counterpart of SaveSetting1, using 34-byte records without a level. As in
    ''' SaveSetting1, a new name goes to the first slot it beats; NameNum keeps the last
    ''' matching record rather than the first.
    ''' </summary>
    Public Sub SaveSetting2(ByVal Name As String, ByVal Sec As Byte, ByVal Min As Byte)
        Dim MemExist As Boolean = File.Exists("Data2.bin") And (GetFileSize("Data2.bin") > 0)

        If MemExist Then
            Dim FStream As FileStream
            Dim TmpStream As FileStream
            Dim BReader As BinaryReader
            Dim TmpWriter As BinaryWriter
            Dim NameChar As Char

            FStream = New FileStream("Data2.bin", FileMode.OpenOrCreate)
            TmpStream = New FileStream("Temp2.bin", FileMode.OpenOrCreate)
            BReader = New BinaryReader(FStream)
            TmpWriter = New BinaryWriter(TmpStream)
            ' The count is read before staging, so the reader is already positioned at record 1
            ' for the scan.
            Dim SegCount As Byte = BReader.ReadByte  'عدد قطع البيانات
            Dim I As Byte

            For I = 0 To 29

                If I < Name.Length Then
                    NameChar = CChar(Name.Substring(I, 1))
                    TmpWriter.Write(CByte(Asc(NameChar)))
                Else
                    TmpWriter.Write(CByte(0))

                End If

            Next

            TmpWriter.Write(Sec)
            TmpWriter.Write(Min)
            TmpWriter.Write(GetAllSecond(Min, Sec))
            TmpWriter.Close()

            Dim NameExist As Byte = 0  'تبين في حال كان الأسم موجود من قبل
            Dim NameNum As Byte 'يحسب رقم القطعة في حال وكان الأسم موجود من قبل
            Dim BestExist As Byte = 0 'في حال وجد هذا الاسم لايكون 1
            Dim CurrentChar As Char
            Dim CurrentName As String
            Dim AllSec As Short
            Dim SegNum As Byte

            For SegNum = 1 To SegCount
                CurrentName = ""
                CurrentChar = Chr(BReader.ReadByte)
                CurrentName &= CurrentChar

                Do While Not CurrentChar = CChar(vbNullChar)
                    CurrentChar = Chr(BReader.ReadByte)
                    If Not CurrentChar = CChar(vbNullChar) Then CurrentName &= CurrentChar
                Loop

                BReader.BaseStream.Position = 33 + 34 * (SegNum - 1)
                AllSec = BReader.ReadInt16

                'إذا كان الوقت المستغرق أقل من المضاف للأفضلية
                If GetAllSecond(Min, Sec) < AllSec And BestExist = 0 Then
                    BestExist = SegNum
                End If

                If CurrentName = Name Then
                    NameExist = 1
                    NameNum = SegNum
                End If

            Next

            If NameExist <> 1 Then
                ' For a new name this second pass finds the first slower record; if there is none,
                ' SegNum ends at SegCount + 1. Example: stored times of 50, 90 and 120 s and a new
                ' 100 s give SegNum 3, so the new record goes before 120. With ten records and no
                ' slower one, SegNum is 11 and nothing is inserted.
                For SegNum = 1 To SegCount
                    BReader.BaseStream.Position = 33 + 34 * (SegNum - 1)
                    AllSec = BReader.ReadInt16
                    If GetAllSecond(Min, Sec) < AllSec Then Exit For
                Next
                BReader.Close()

                If SegNum <= 10 Then InsertSeg2(SegNum)
            Else
                BReader.Close()
                ' An existing player is moved only to a slot at or before their old one, so a
                ' repeat result that beats nothing leaves the list as it was.
                If NameNum >= BestExist And BestExist <> 0 Then
                    MoveNameTo2(NameNum, BestExist)
                End If
            End If


            Try
                File.Delete("Temp2.bin")
            Catch
            End Try

        Else

            Dim FStream As FileStream
            Dim FWriter As BinaryWriter
            ' The first record has the same layout as in Data1.bin minus the level byte: 1 + 34 =
            ' 35 bytes, the smallest size CheckDataFile2 accepts.
            FStream = New FileStream("Data2.bin", FileMode.CreateNew)
            FWriter = New BinaryWriter(FStream)
            FWriter.Write(CByte(1))

            Dim I As Byte

            For I = 0 To 29

                If I < Name.Length Then
                    Dim CurrentByte As Byte = CByte(Asc(Name.Substring(I, 1)))
                    FWriter.Write(CurrentByte)
                Else
                    FWriter.Write(CByte(0))

                End If

            Next

            FWriter.Write(Sec)
            FWriter.Write(Min)
            FWriter.Write(GetAllSecond(Min, Sec))
            FWriter.Close()
        End If

    End Sub

    ''' <summary>
    ''' Returns the length in bytes, or -1 when the file is missing, a value that no size check
    ''' accepts.
    ''' </summary>
    Private Function GetFileSize(ByVal FilePath As String) As Long
        If File.Exists(FilePath) Then
            Dim FStream As FileStream = New FileStream(FilePath, FileMode.Open)
            Dim FileSize As Long = FStream.Length
            FStream.Close()
            Return FileSize
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Total seconds used for ranking: 2 min 5 s gives 125. The Byte operands widen to Integer
    ''' before multiplying, and the largest result, 255*60 + 255 = 15555, fits in a Short.
    ''' </summary>
    Private Function GetAllSecond(ByVal Mn As Byte, ByVal Sc As Byte) As Short
        Return CShort(Mn * 60 + Sc)
    End Function

    ''' <summary>
    ''' Same rebuild as InsertSeg1 for 34-byte records, reading the staged record from Temp2.bin. A
    ''' full list of ten loses its last record.
    ''' </summary>
    Private Sub InsertSeg2(ByVal SegNum As Byte)
        Dim FStream As New FileStream("Data2.bin", FileMode.OpenOrCreate)
        Dim FStream2 As New FileStream("Temp2.bin", FileMode.OpenOrCreate)
        Dim FStream3 As New FileStream("NewData2.bin", FileMode.OpenOrCreate)
        Dim BReader As New BinaryReader(FStream)
        Dim BReader2 As New BinaryReader(FStream2)
        Dim BWriter As New BinaryWriter(FStream3)
        Dim TempBytes(33) As Byte
        Dim ExistBytes(33) As Byte
        Dim I As Byte

        TempBytes = BReader2.ReadBytes(34)
        BReader2.Close()

        Dim DataNum As Byte = BReader.ReadByte
        If DataNum < 10 Then
            BWriter.Write(CByte(DataNum + 1))
            For I = 1 To CByte(DataNum + 1)
                If I = SegNum Then
                    BWriter.Write(TempBytes)
                Else
                    ExistBytes = BReader.ReadBytes(34)
                    BWriter.Write(ExistBytes)
                End If
            Next
            BReader.Close()
            BWriter.Close()
            File.Delete("Data2.bin")
            File.Move("NewData2.bin", "Data2.bin")
        Else
            BWriter.Write(DataNum)
            For I = 1 To DataNum
                If I = SegNum Then
                    BWriter.Write(TempBytes)
                Else
                    ExistBytes = BReader.ReadBytes(34)
                    BWriter.Write(ExistBytes)
                End If
            Next
            BReader.Close()
            BWriter.Close()
            File.Delete("Data2.bin")
            File.Move("NewData2.bin", "Data2.bin")

        End If

        TempBytes = Nothing
        ExistBytes = Nothing
    End Sub

    ''' <summary>
    ''' Same remove-then-insert as MoveNameTo1 for 34-byte records. For a valid file the count drops
    ''' by one and InsertSeg2 restores it.
    ''' </summary>
    Private Sub MoveNameTo2(ByVal OldSegNum As Byte, ByVal NewSegNum As Byte)
        Dim FStream As New FileStream("Data2.bin", FileMode.OpenOrCreate)
        Dim FStream2 As New FileStream("NewData2.bin", FileMode.OpenOrCreate)
        Dim BReader As New BinaryReader(FStream)
        Dim BWriter As New BinaryWriter(FStream2)
        Dim Bytes(33) As Byte
        Dim DataNum As Byte = BReader.ReadByte
        Dim I As Byte

        BWriter.Write(CByte(DataNum - 1))

        For I = 1 To DataNum
            Bytes = BReader.ReadBytes(34)
            If Not I = OldSegNum Then
                BWriter.Write(Bytes)
            End If
        Next

        BReader.Close()
        BWriter.Close()
        File.Delete("Data2.bin")
        File.Move("NewData2.bin", "Data2.bin")

        Bytes = Nothing

        InsertSeg2(NewSegNum)

    End Sub

    Public Function CheckDataFile2() As Boolean
        Dim FlagFile2 As Boolean = False
        Dim SizeFile2 As Long
        Dim I As Byte

        For I = 0 To 9
            SizeFile2 = GetFileSize("Data2.bin")
            If SizeFile2 = (35 + I * 34) Then
                FlagFile2 = True
            End If
        Next

        If FlagFile2 = False Then
            Try
                File.Delete("Data2.bin")
            Catch
            End Try
        End If

        Return FlagFile2

    End Function

End Module
