' Reads and writes the program's .gtp input files as Shift-JIS text with values right-justified in
' fixed columns, and reads a comma-separated result file. It also runs New, Open, Save and Save
' As, and keeps a four-entry recent-file menu in the VB settings store. Mrp_init resets the
' working structures, OpenFile_mrp fills them, OutFile_mrp writes them, and Mrp_Copy then passes
' them to the C_ set. The reader finds each value by line position and column, not by its label,
' so reader and writer must keep the same line order and widths. The window title holds
' frmMainName plus the file's base name, or mrp_newName when untitled, and File_Save derives its
' target path from it.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System
Imports System.Text

Module FILE_IO

    ''' <summary>
    ''' Recent-file menu items. This module only uses indexes 1 to 4, which match the setting keys
    ''' RecentFile1 to RecentFile4, and it never touches index 0.
    ''' </summary>
    Public RecentFile() As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Shared edit state for the whole module. OpenFile_mrp, and OutFile_mrp when called with sw =
    ''' 0, set Dirty to False after a complete read or write. SaveCheck prompts the user only while
    ''' Dirty compares equal to True.
    ''' </summary>
    Public FState As FormState
    Public Path_Exe As String

    Public Structure FormState
        Public Cal As Integer
        ''' <summary>
        ''' Declared Integer, not Boolean. With Option Strict Off, assigning False stores 0 and
        ''' comparing with True compares with -1. So only -1 counts as unsaved in SaveCheck, and any
        ''' other value, 1 included, counts as clean.
        ''' </summary>
        Public Dirty As Integer
    End Structure

    ''' <summary>
    ''' FState.Cal: NONE before any run; -1 once the input changed.
    ''' </summary>
    Public Enum CalModeFlg
        NONE = 0
    End Enum

    ''' <summary>
    ''' The value formatted with fmt ("." as decimal point), right-justified in exactly width
    ''' characters, so the reader can cut the fields back out by column.
    ''' </summary>
    Function ValToStr(ByVal value As Object, ByVal fmt As String, ByVal width As Integer) As String
        Dim s As String = CDbl(value).ToString(fmt, System.Globalization.CultureInfo.InvariantCulture)
        ' Left cuts a formatted string that is longer than width, keeping its leading characters,
        ' so a field never spills into the next column. Example: ValToStr(3.5, "0.000", 11)
        ' formats "3.500" and pads it to six spaces plus "3.500". ValToStr(1234567.891, "0.000",
        ' 8) cuts the 11-character text to "1234567.", which the reader's Val then reads back as
        ' 1234567.
        Return Left(s, width).PadLeft(width)
    End Function

    Public Const ThisApp As String = "MRP_GATE"
    Public Const ThisApp_Web As String = "MRP_GATE"
    ''' <summary>
    ''' ThisApp and ThisKey are the application and section names passed to GetSetting, SaveSetting
    ''' and GetAllSettings. Every recent-file key written by this module therefore lives in that one
    ''' section, under the names RecentFile1 to RecentFile4.
    ''' </summary>
    Public Const ThisKey As String = "Recent Files"

    ''' <summary>
    ''' Resets every working structure before a load or a new file. Each top-level Init is followed
    ''' by Init on its fixed-size sub-arrays: two entries for per-pair parts, four for per-pile
    ''' parts, and one Hgai entry per case. In the writer's labels, pair entry i covers piles 2i+1
    ''' and 2i+2. FileNew and File_Open call this before reading, so fields a file does not set
    ''' start from initial values and do not carry over from the previous file.
    ''' </summary>
    Sub Mrp_init()

        Khn.init()

        CJ.Init()
        CJ.Sj.Init()
        For i As Integer = 0 To 1
            CJ.Sj.Sntn(i).Init()
        Next
        For i As Integer = 0 To 3
            CJ.Sj.Ksntn(i).Init()
        Next

        GAI.Init()
        GAI.Nami.Init()
        GAI.Kaze.Init()
        GAI.Cyoryu.Init()
        GAI.Ship.Init()
        ' Each case index from 0 to MAXKNTNUM - 1 owns one Hgai entry, and its four H and four V
        ' items are reset one by one. This matches the four horizontal plus four vertical items
        ' per case that OpenFile_mrp reads and OutFile_mrp writes.
        For i As Integer = 0 To MAXKNTNUM - 1
            GAI.Hgai(i).Init()
            For j As Integer = 0 To 3
                GAI.Hgai(i).H(j).Init()
            Next j
            For j As Integer = 0 To 3
                GAI.Hgai(i).V(j).Init()
            Next j
        Next

        KJ.Init()
        HJ.Init()
        For i As Integer = 0 To 1
            KJ.Kokn(i).Init()
            KJ.Hgata(i).Init()
            HJ.Kado(i).Init()
            HJ.Hgata(i).Init()
        Next
        For i As Integer = 0 To 3
            KJ.Kokn4(i).Init()
            KJ.Hgata4(i).Init()
        Next

        FSK.Init()
        For i As Integer = 0 To 1
            FSK.Gate(i).Init()
            FSK.Hari(i).Init()
        Next
        For i As Integer = 0 To 3
            FSK.Kui(i).Init()
        Next

        DOS.Init()
        For i As Integer = 0 To 1
            DOS.Jib(i).Init()
        Next
        For i As Integer = 0 To 3
            DOS.Kjib(i).Init()
        Next

        ' The three BK30 parts are reset last. OpenFile_mrp later fills their GS, GR and mG pairs
        ' from the partial-factor section of the file.
        CJ.BK30.KOK.Init()
        CJ.BK30.KSO.Init()
        CJ.BK30.KSH.Init()

    End Sub

    ''' <summary>
    ''' Resets the C_ counterparts in the same pattern as Mrp_init but with fewer arrays. No Sntn,
    ''' Ksntn, Kokn4, Hgata4, Kui or Kjib entries are reset here, so those keep whatever they held
    ''' before this call. File_Open and FileNew run it directly after Mrp_init.
    ''' </summary>
    Sub C_Mrp_init()

        C_Khn.init()

        C_CJ.Init()
        C_CJ.Sj.Init()

        C_GAI.Init()
        C_GAI.Nami.Init()
        C_GAI.Kaze.Init()
        C_GAI.Cyoryu.Init()
        C_GAI.Ship.Init()
        For i As Integer = 0 To MAXKNTNUM - 1
            C_GAI.Hgai(i).Init()
            For j As Integer = 0 To 3
                C_GAI.Hgai(i).H(j).Init()
            Next j
            For j As Integer = 0 To 3
                C_GAI.Hgai(i).V(j).Init()
            Next j
        Next

        C_KJ.Init()
        C_HJ.Init()
        For i As Integer = 0 To 1
            C_KJ.Kokn(i).Init()
            C_KJ.Hgata(i).Init()
            C_HJ.Kado(i).Init()
            C_HJ.Hgata(i).Init()
        Next

        C_FSK.Init()
        For i As Integer = 0 To 1
            C_FSK.Gate(i).Init()
            C_FSK.Hari(i).Init()
        Next

        C_DOS.Init()
        For i As Integer = 0 To 1
            C_DOS.Jib(i).Init()
        Next

        C_CJ.BK30.KOK.Init()
        C_CJ.BK30.KSO.Init()
        C_CJ.BK30.KSH.Init()

    End Sub

    ''' <summary>
    ''' Hands the working data to the C_ set by calling each C_ member's Copy with its working
    ''' counterpart, part by part and entry by entry. OpenFile_mrp calls it only after the last
    ''' value of a file is read. OutFile_mrp calls it after the last line is written. So the
    ''' hand-off follows a complete read or write and never a partial one.
    ''' </summary>
    Sub Mrp_Copy()

        C_Khn.Copy(Khn)

        C_CJ.Copy(CJ)
        C_CJ.Sj.Copy(CJ.Sj)
        For i As Integer = 0 To 1
            C_CJ.Sj.Sntn(i).Copy(CJ.Sj.Sntn(i))
        Next
        For i As Integer = 0 To 3
            C_CJ.Sj.Ksntn(i).Copy(CJ.Sj.Ksntn(i))
        Next

        ' GAI itself is not passed to Copy, and neither are the Hgai entries, KJ or HJ; only their
        ' nested parts are. Khn, CJ, FSK and DOS are passed at the top level as well as through
        ' their listed parts.
        C_GAI.Nami.Copy(GAI.Nami)
        C_GAI.Kaze.Copy(GAI.Kaze)
        C_GAI.Cyoryu.Copy(GAI.Cyoryu)
        C_GAI.Ship.Copy(GAI.Ship)
        For i As Integer = 0 To MAXKNTNUM - 1
            For j As Integer = 0 To 3
                C_GAI.Hgai(i).H(j).Copy(GAI.Hgai(i).H(j))
            Next j
            For j As Integer = 0 To 3
                C_GAI.Hgai(i).V(j).Copy(GAI.Hgai(i).V(j))
            Next j
        Next

        For i As Integer = 0 To 1
            C_KJ.Kokn(i).Copy(KJ.Kokn(i))
            C_KJ.Hgata(i).Copy(KJ.Hgata(i))
            C_HJ.Kado(i).Copy(HJ.Kado(i))
            C_HJ.Hgata(i).Copy(HJ.Hgata(i))
        Next
        For i As Integer = 0 To 3
            C_KJ.Kokn4(i).Copy(KJ.Kokn4(i))
            C_KJ.Hgata4(i).Copy(KJ.Hgata4(i))
        Next

        C_FSK.Copy(FSK)
        For i As Integer = 0 To 1
            C_FSK.Gate(i).Copy(FSK.Gate(i))
            C_FSK.Hari(i).Copy(FSK.Hari(i))
        Next i
        C_DOS.Copy(DOS)
        For i As Integer = 0 To 1
            C_DOS.Jib(i).Copy(DOS.Jib(i))
        Next i

        C_CJ.BK30.KOK.Copy(CJ.BK30.KOK)
        C_CJ.BK30.KSO.Copy(CJ.BK30.KSO)
        C_CJ.BK30.KSH.Copy(CJ.BK30.KSH)

    End Sub

    ''' <summary>
    ''' Rebuilds the four recent-file menu items from the stored settings. If RecentFile1 holds no
    ''' value, the menu is left as it is. Otherwise all four items are blanked and hidden first, so
    ''' no name from an earlier list stays visible, and then one item is filled and shown per stored
    ''' setting.
    ''' </summary>
    Sub GetRecentFile()

        Dim i As Integer
        Dim FileName As Object

        If GetSetting(ThisApp, ThisKey, "RecentFile1", "") <> Nothing Then

            FileName = GetAllSettings(ThisApp, ThisKey)

            For i = 0 To 3
                RecentFile(i + 1).Text = ""
                RecentFile(i + 1).Visible = False
            Next i

            ' GetAllSettings returns a two-column array of key and value, and UBound gives its
            ' last row index. So row i, taken in the order GetAllSettings returns the rows, goes
            ' to menu item i + 1, with its value from column 1.
            For i = 0 To UBound(FileName)
                RecentFile(i + 1).Text = FileName(i, 1)
                RecentFile(i + 1).Visible = True
            Next i

        End If

    End Sub

    ''' <summary>
    ''' Starts untitled data by reading NEWFILE.gtp from the program folder as a template, after the
    ''' save prompt and a reset of both data sets. MRP_GATE_FNAME ends as NEWFILE.gtp, while the
    ''' title marks the data as untitled.
    ''' </summary>
    Sub FileNew()

        Dim Sck As Integer

        ' When SP_MODE is -1 there is no save prompt and unsaved data is replaced directly.
        ' Otherwise a 2 from SaveCheck (cancel, or a save that did not happen) leaves the current
        ' data untouched.
        If SP_MODE <> -1 Then
            Sck = SaveCheck()
            If Sck = 2 Then Exit Sub ' キャンセルならば、処理を中断
        End If

        ' Both sets are reset before the template is read, so every field NEWFILE.gtp does not set
        ' starts from its initial value. Unlike File_Open, this path reads no .kui catalog files.
        Mrp_init()
        C_Mrp_init()

        SelPtnB = -1
        ' The return code of OpenFile_mrp is not checked here. If the read fails, the working data
        ' holds the Mrp_init values plus whatever was read before the failure, and the C_ set is
        ' not refreshed.
        OpenFile_mrp(MRP_GATE_PATH & "\" & "NEWFILE.gtp")
        ' OpenFile_mrp has just set the title to frmMainName plus "NEWFILE". Replacing it with
        ' mrp_newName makes File_Save go to Save As, so the next save asks for a name instead of
        ' writing over the template.
        frmMain.Text = mrp_newName
        MRP_GATE_FNAME = "NEWFILE.gtp"

    End Sub

    ''' <summary>
    ''' Opens a .gtp file, either chosen in the dialog (sw = 0) or passed in Fname (any other sw).
    ''' Returns -1 when the save prompt or the dialog is cancelled and 0 once a file is chosen in
    ''' the dialog. The data is reset, the catalogs are read, the file is read and the recent list
    ''' is updated, in that order.
    ''' </summary>
    Function File_Open(ByVal sw As Integer, ByVal Fname As String)

        Dim Sck As Integer
        Dim FileName As String
        Dim i As Integer

        ' The save prompt runs before the dialog. Unsaved data is therefore saved or discarded
        ' even if the user then cancels the dialog, and in that case the current data stays loaded
        ' because the reset below is never reached.
        Sck = SaveCheck()
        If Sck = 2 Then
            File_Open = -1
            Exit Function ' キャンセルならば、処理を中断
        End If
        ' From this point a runtime error in this function no longer reaches the caller; the
        ' failing statement is skipped and the next one runs. OpenFile_mrp catches its own errors
        ' and returns a code instead.
        On Error Resume Next

        If sw = 0 Then 'ダイアログ表示
            With frmMain.OpenFileDialog1
                .FileName = ""
                .Filter = "門型係留杭 (*.gtp)|*.gtp"
                ' The dialog opens in MRP_GATE_FPATH, the folder of the last file opened or saved,
                ' which GetFilePath updates on every open and save.
                .InitialDirectory = MRP_GATE_FPATH
            End With

            If frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                FileName = frmMain.OpenFileDialog1.FileName
                File_Open = 0
            Else
                FileName = ""
                File_Open = -1
                Exit Function
            End If
        Else
            FileName = Fname
        End If

        ' Both sets are reset only after a file has been chosen. This is why cancelling the dialog
        ' above keeps the current data, and why a file without some sections leaves those fields
        ' at their initial or catalog values.
        Mrp_init()
        C_Mrp_init()

        ' Runs once for each of the two pair entries, handing the pipe-pile entry and both
        ' H-section entries to the .kui readers with a path in the program folder. OpenFile_mrp
        ' runs afterwards and overwrites every field the .gtp file carries.
        For i = 0 To 1
            Read_KKui_Data(KJ.Kokn(i), MRP_GATE_PATH & "\Kt_s_jpn.kui")
            Read_H_ko_Data(KJ.Hgata(i), MRP_GATE_PATH & "\Hk_s_jpn.kui")
            Read_H_ko_Data(HJ.Hgata(i), MRP_GATE_PATH & "\Hk_s_jpn.kui")
        Next i

        SelPtnB = -1
        ' Sets MRP_GATE_FPATH and MRP_GATE_FNAME before the read, because OpenFile_mrp builds the
        ' window title from MRP_GATE_FNAME. The new folder is kept for the next dialog even if the
        ' read then fails.
        GetFilePath(FileName, MRP_GATE_FPATH, MRP_GATE_FNAME)

        ' Only a name ending in lower-case "gtp" is read, since the comparison is case-sensitive.
        ' A name that is read only goes on the recent list when the read succeeds. A failed read
        ' leaves the data untitled, so it is not saved over any file.
        If Right(FileName, 3) = "gtp" Then
            If OpenFile_mrp(FileName) <> 0 Then
                MsgBox(FileName & "を開けません。", MsgBoxStyle.Critical, "読み込みエラー")
                frmMain.Text = mrp_newName
                Exit Function
            End If
        End If

        ' This line is reached after a successful read and also for any name not ending in "gtp".
        ' Such a name is added to the recent list even though no file was read.
        UpdateFileMenu(FileName)

    End Function

    ''' <summary>
    ''' Splits a full path at its last backslash. FPath gets the folder including the backslash, and
    ''' FName gets the remainder. An empty input clears both outputs.
    ''' </summary>
    Sub GetFilePath(ByVal Moji As String, ByRef FPath As String, ByRef FName As String)
        ' フォルダ名,ファイル名 取得

        Dim i As Integer

        If Len(Moji) <= 0 Then
            FPath = ""
            FName = ""
            Exit Sub
        End If

        ' Scans from the last character backwards. Exit For leaves i on the backslash. If there is
        ' no backslash, the loop runs to completion and i ends at 0.
        For i = Len(Moji) To 1 Step -1
            If Mid(Moji, i, 1) = "\" Then Exit For
        Next i

        ' Example: "C:\data\a.gtp" stops the scan at position 8, giving FPath "C:\data\" and FName
        ' "a.gtp". With i = 0, Mid(Moji, 1, 0) is empty and FName is the whole string.
        FPath = Mid(Moji, 1, i)
        FName = Mid(Moji, i + 1)

    End Sub

    ''' <summary>
    ''' Puts FileName at the top of the stored list, then redraws the menu from the settings. The
    ''' order matters because GetRecentFile only shows what WriteRecentFile has already saved.
    ''' </summary>
    Sub UpdateFileMenu(ByVal FileName As String)

        Dim findPos As Integer

        OnRecentFileList(FileName, findPos)
        WriteRecentFile(FileName, findPos)
        GetRecentFile()

    End Sub

    ''' <summary>
    ''' Compares FileName with the text of menu items 1 to 4, exactly and with case. If found,
    ''' returns -1 and sets nPos to that position. If not found, returns 0 and sets nPos to 4.
    ''' </summary>
    Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer

        Dim i As Integer

        For i = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = -1
                nPos = i
                Exit Function
            End If
        Next i
        OnRecentFileList = 0
        ' Setting nPos to 4 for a new name makes WriteRecentFile treat the last slot as the one to
        ' overwrite, which drops the oldest entry.
        nPos = 4    'MAX_RECENTFILE = 4

    End Function

    ''' <summary>
    ''' Moves each stored name from nPos - 1 up to 1 one key down, overwriting the key at nPos, so
    ''' an entry that was already listed is not duplicated. Example: with A, B, C, D stored,
    ''' reopening C (nPos 3) copies B to key 3 and A to key 2, giving C, A, B, D. A new name E (nPos
    ''' 4) gives E, A, B, C, and D is dropped.
    ''' </summary>
    Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer) 'データを一個ずつコピーする
        Dim i As Integer
        Dim keyName As String
        Dim valName As String

        For i = nPos - 1 To 1 Step -1
            keyName = "RecentFile" & i
            valName = GetSetting(ThisApp, ThisKey, keyName, "")
            ' Empty keys are not copied down, so a list with fewer than four names does not spread
            ' blank values into later keys.
            If valName <> "" Then
                keyName = "RecentFile" & (i + 1)
                SaveSetting(ThisApp, ThisKey, keyName, valName)
            End If
        Next i

        ' Written only after the shift. Writing it first would let the shift copy the new name
        ' down into RecentFile2.
        SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)

    End Sub

    ''' <summary>
    ''' Saves to the file named by the window title. A title equal to mrp_newName means there is no
    ''' file yet, so Save As runs instead. Returns 0 once the file is written, and 1 when Save As
    ''' is cancelled, the file cannot be written or nothing follows frmMainName in the title.
    ''' </summary>
    Function File_Save() As Integer

        Dim FileName As String
        Dim Moji_Dir As Integer

        File_Save = 0

        If frmMain.Text = mrp_newName Then
            If File_Save_As() = False Then File_Save = 1
            Exit Function
        End If

        ' The part of the title after the frmMainName prefix is the base name without extension,
        ' as OpenFile_mrp and OutFile_mrp set it. Example: a title of frmMainName & "pier1" yields
        ' "pier1", which is saved as MRP_GATE_FPATH & "pier1.gtp".
        FileName = Right(frmMain.Text, Len(frmMain.Text) - Len(frmMainName))

        If FileName <> "" Then
            ' Moji_Dir keeps its default value 0 in this function, so the folder and the ".gtp"
            ' extension are added on every save.
            If Moji_Dir = 0 Then
                FileName = MRP_GATE_FPATH & FileName & ".gtp"
            End If
            File_Save = OutFile_mrp(FileName, 0)
            ' OutFile_mrp with sw = 0 has already updated the path, name, title and Dirty flag on
            ' success. This call sets the path and name again from the same full name, and it runs
            ' even after a failed write.
            GetFilePath(FileName, MRP_GATE_FPATH, MRP_GATE_FNAME)
        Else
            File_Save = 1  '*** add 03.01.10 ***
        End If

    End Function

    ''' <summary>
    ''' Asks for a name until the user confirms a new or existing file, or cancels. The dialog's own
    ''' overwrite prompt is off, so the MsgBox below is the only overwrite check. Returns True after
    ''' writing, and False on cancel or when the file cannot be written.
    ''' </summary>
    Function File_Save_As()

        Dim FileName As String
        Dim Flag As Boolean

        ' Proposes "Untitled.gtp" for untitled data, otherwise the base name taken from the title.
        ' In both cases the dialog's AddExtension supplies .gtp when the name has no extension.
        If frmMain.Text = mrp_newName Then
            FileName = "Untitled.gtp"
        Else
            FileName = Right(frmMain.Text, Len(frmMain.Text) - Len(frmMainName))
        End If

        ' Flag starts as False, so the dialog shows at least once. The loop repeats only after the
        ' user answers No to the overwrite question.
        Do While (Flag <> True)
            FileName = GetFileName(FileName)
            If FileName = "" Then
                File_Save_As = False
                Exit Function
            End If

            ' Dir returns the name of a matching file when it exists, so a non-empty result means
            ' the chosen file is already on disk and the user is asked about overwriting.
            If Dir(FileName, FileAttribute.Normal) <> "" Then
                ' The message shows the dialog's name minus its last four characters, which is the
                ' ".gtp" extension for names completed by the dialog. Yes accepts the name. No
                ' proposes that shortened name in the dialog again. Cancel or closing the box ends
                ' without writing.
                Select Case MsgBox("既存の［" & Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) & "］に上書きしますか？", _
                                   MsgBoxStyle.Question + _
                                   MsgBoxStyle.YesNoCancel + _
                                   MsgBoxStyle.DefaultButton1 + _
                                   MsgBoxStyle.Critical, "CHECK")
                    Case MsgBoxResult.Yes
                        Flag = True
                    Case MsgBoxResult.No
                        FileName = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                        Flag = False
                    Case Else
                        File_Save_As = False
                        Exit Function
                End Select
            Else
                Flag = True
            End If
        Loop

        If FileName <> "" Then
            ' Calls OutFile_mrp with sw = 0, so a successful write also sets the title and path
            ' and clears Dirty. A failed write returns False before the recent list changes.
            If OutFile_mrp(FileName, 0) <> 0 Then Return False
            File_Save_As = True
            UpdateFileMenu(FileName)
            ' MRP_GATE_FNAME is first set from Dir and then set again, together with
            ' MRP_GATE_FPATH, by GetFilePath from the full name.
            MRP_GATE_FNAME = Dir(FileName, FileAttribute.Normal)
            GetFilePath(FileName, MRP_GATE_FPATH, MRP_GATE_FNAME)
        Else
            File_Save_As = False
        End If

    End Function

    Function GetFileName(ByVal FileName As String)

        ' Configures the shared save dialog on every call. Its overwrite prompt is off so that
        ' File_Save_As can ask its own question. AddExtension with DefaultExt appends .gtp to a
        ' name typed without an extension.
        With frmMain.SaveFileDialog1
            .AddExtension = True
            .FileName = FileName
            .Filter = "門型係留杭(*.gtp)|*.gtp"
            .InitialDirectory = MRP_GATE_FPATH
            .OverwritePrompt = False
            .DefaultExt = ".gtp"
        End With

        ' Returns the chosen full path, or an empty string on cancel, which File_Save_As treats as
        ' a cancel.
        If frmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            GetFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetFileName = ""
        End If

    End Function

    ''' <summary>
    ''' Returns 0 when nothing is unsaved. Returns 1 when the file was saved or the user chose not
    ''' to save, and 2 on cancel or when the save did not happen. Callers stop only on 2, so 0 and 1
    ''' both let the current data be replaced.
    ''' </summary>
    Function SaveCheck() As Integer

        ' The modal frmSaveChk returns the choice through SaveChkIndex. 0 saves through File_Save,
        ' which goes to Save As for untitled data. 1 discards the changes, and any other value
        ' cancels.
        If FState.Dirty = True Then
            frmSaveChk.ShowDialog()
            If SaveChkIndex = 0 Then
                If File_Save() = 0 Then
                    SaveCheck = 1    ' 保存成功
                Else
                    SaveCheck = 2    ' 未保存
                End If
            ElseIf SaveChkIndex = 1 Then
                SaveCheck = 1    ' 保存しない
            Else
                SaveCheck = 2    ' いいえ、キャンセルです
            End If
        Else
            SaveCheck = 0
        End If

    End Function

    ''' <summary>
    ''' Records which input was used for a calculation. CAL_DATA gets the file's base name and
    ''' folder, and TIMEDATE gets the current date and time, both in the program folder. The two
    ''' Subs run one after the other, and each sets the current directory itself.
    ''' </summary>
    Sub Save_TIME_AND_CAL_DATA()

        '日時ファイル作成 & 計算実行したファイル名は記録しておく
        Save_CAL_DATA()
        Save_TIME()

    End Sub

    Sub Save_TIME()

        ' ChDrive and ChDir make the program folder the process's current directory, so the
        ' relative file name below is created there. The change stays in effect after this Sub
        ' returns and also applies to relative paths used later.
        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)

        Try
            ' Passing False as the second argument overwrites any existing TIMEDATE. The Catch is
            ' empty, so a missing folder or a locked file leaves no trace and the caller cannot
            ' tell that nothing was written.
            Using sw As New System.IO.StreamWriter( _
                            "TIMEDATE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Writes two lines: the date as two-digit year, month and day separated by
                ' slashes, then the time on a 24-hour clock with seconds.
                sw.WriteLine(Format(Now, "yy/MM/dd"))
                sw.WriteLine(Format(Now, "HH:mm:ss"))

                'ファイルを閉じる
                sw.Close()
            End Using
        Catch ex As Exception
            '例外が発生したときの処理
        End Try

    End Sub

    Sub Save_CAL_DATA()

        ' Uses the same directory change and silent error handling as Save_TIME, so CAL_DATA is
        ' overwritten in the program folder.
        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)

        Try
            Using sw As New System.IO.StreamWriter( _
                            "CAL_DATA", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Drops the last four characters of MRP_GATE_FNAME, the ".gtp" extension for names
                ' set by the open and save paths; for example "pier1.gtp" becomes "pier1". The
                ' folder on the next line keeps the trailing backslash that GetFilePath leaves on
                ' it.
                sw.WriteLine(Left(MRP_GATE_FNAME, Len(MRP_GATE_FNAME) - 4))
                sw.WriteLine(MRP_GATE_FPATH)

                'ファイルを閉じる
                sw.Close()
            End Using
        Catch ex As Exception
            '例外が発生したときの処理
        End Try

    End Sub

    ''' <summary>
    ''' Writes EXE_Path as the only line of HTML_EXE_PATH in the program folder, with the same
    ''' directory change and silent error handling as Save_TIME.
    ''' </summary>
    Sub Save_HTML_EXEPATH_FILE(ByVal EXE_Path As String)

        ChDrive(MRP_GATE_PATH)
        ChDir(MRP_GATE_PATH)

        Try
            Using sw As New System.IO.StreamWriter( _
                            "HTML_EXE_PATH", False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                sw.WriteLine(EXE_Path)

            End Using
        Catch ex As Exception
            '例外が発生したときの処理
        End Try

    End Sub

    ''' <summary>
    ''' Reads a .gtp file in exactly the line order OutFile_mrp writes. Each "$" heading is read
    ''' into strBuffer and discarded. Each value is cut from a fixed column range with Mid and
    ''' converted with Val, so label text after the value's columns is ignored. The version number
    ''' on the first line decides which optional blocks the file contains.
    ''' </summary>
    Function OpenFile_mrp(ByVal OpenFileName As String)
        Dim strBuffer As String
        Dim i As Integer
        Dim j As Integer
        Dim Err_rt As Integer

        Try
            Using sr As New System.IO.StreamReader(OpenFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' DATA_VER is module-wide, and later branches compare it with 11002 and 11003, so
                ' it must be set before any section is read. Files written by OutFile_mrp carry
                ' SYS_VER_NUM on this line.
                strBuffer = sr.ReadLine
                DATA_VER = Val(strBuffer)

                '基本条件
                strBuffer = sr.ReadLine
                ' Text values such as the title are read straight from the stream, whole and
                ' trimmed, rather than by column, because the writer puts them on a line of their
                ' own without a fixed width. The line above consumed the section heading.
                Khn.Title = Trim(sr.ReadLine)   '模型名
                strBuffer = sr.ReadLine
                ' Most single values sit right-justified in the first 11 characters. Mid(…, 1, 11)
                ' with Val recovers the number, and CInt rounds flag values to Integer. A blank
                ' field reads as 0.
                Khn.SkjFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '設計法
                strBuffer = sr.ReadLine
                Khn.BbnFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '部分係数を考慮した検討
                strBuffer = sr.ReadLine
                Khn.ChkDirectFlg(0) = CInt(Val(Mid(strBuffer, 1, 11)))    '長手直角方向
                strBuffer = sr.ReadLine
                Khn.ChkDirectFlg(1) = CInt(Val(Mid(strBuffer, 1, 11)))    '短手直角方向
                strBuffer = sr.ReadLine
                Khn.Hari_H(0) = Val(Mid(strBuffer, 1, 11))   '杭No1、2の杭頭標高
                strBuffer = sr.ReadLine
                Khn.Hari_L(0) = Val(Mid(strBuffer, 1, 11))   '横梁(1)の長さ
                strBuffer = sr.ReadLine
                Khn.Hari_H(1) = Val(Mid(strBuffer, 1, 11))   '杭No3、4の杭頭標高
                strBuffer = sr.ReadLine
                Khn.Hari_L(1) = Val(Mid(strBuffer, 1, 11))   '横梁(2)の長さ
                strBuffer = sr.ReadLine
                Khn.Sl = Val(Mid(strBuffer, 1, 11))  '浮桟橋の長手
                strBuffer = sr.ReadLine
                Khn.Sb = Val(Mid(strBuffer, 1, 11))  '浮桟橋の短手
                strBuffer = sr.ReadLine
                Khn.Sk = Val(Mid(strBuffer, 1, 11))  '浮桟橋の乾舷高
                strBuffer = sr.ReadLine
                Khn.Kisui = Val(Mid(strBuffer, 1, 11))   '浮桟橋の喫水
                strBuffer = sr.ReadLine
                Khn.KuiFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '係留杭
                strBuffer = sr.ReadLine
                Khn.HariFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '横梁
                strBuffer = sr.ReadLine
                Khn.Choi(0) = Val(Mid(strBuffer, 1, 11))     'H.W.L.
                strBuffer = sr.ReadLine
                Khn.Choi(1) = Val(Mid(strBuffer, 1, 11))     'L.W.L.
                strBuffer = sr.ReadLine
                Khn.Choi(2) = Val(Mid(strBuffer, 1, 11))     '任意潮位
                strBuffer = sr.ReadLine
                Khn.NiniName = Trim(sr.ReadLine)   '任意潮位名称

                '計算条件－条件その1
                strBuffer = sr.ReadLine
                ' Reads one block per case index up to MAXKNTNUM - 1: a 5-wide flag line, a name
                ' line, and a line of twelve 5-wide fields stored in KjFlag(i, 2) to KjFlag(i,
                ' 13). Field k starts at column 1 + 5 × (k - 2); for example KjFlag(i, 7) starts
                ' at column 26 and KjFlag(i, 13) at column 56.
                For i = 0 To MAXKNTNUM - 1    '杭構成

                    strBuffer = sr.ReadLine
                    CJ.KjFlag(i, 0) = Val(Mid(strBuffer, 1, 5))
                    CJ.KjFlag(i, 1) = Trim(sr.ReadLine)    '杭の名称

                    strBuffer = sr.ReadLine
                    CJ.KjFlag(i, 2) = Val(Mid(strBuffer, 1, 5))    'flagX(i,0) 杭の数
                    CJ.KjFlag(i, 3) = Val(Mid(strBuffer, 6, 5))    'flagX(i,1) 杭No
                    CJ.KjFlag(i, 4) = Val(Mid(strBuffer, 11, 5))   'flagX(i,2) 杭種類
                    CJ.KjFlag(i, 5) = Val(Mid(strBuffer, 16, 5))   'flagX(i,3) 杭配置1
                    CJ.KjFlag(i, 6) = Val(Mid(strBuffer, 21, 5))   'flagX(i,4) 杭配置2
                    CJ.KjFlag(i, 7) = Val(Mid(strBuffer, 26, 5))   'flagX(i,5) 腐食
                    CJ.KjFlag(i, 8) = Val(Mid(strBuffer, 31, 5))   'flagX(i,6) 設置方向
                    CJ.KjFlag(i, 9) = Val(Mid(strBuffer, 36, 5))   'flagX(i,7) 支持力 / 中堀鋼管有効面積 高さ
                    CJ.KjFlag(i, 10) = Val(Mid(strBuffer, 41, 5))  'flagX(i,8) 打設工法
                    CJ.KjFlag(i, 11) = Val(Mid(strBuffer, 46, 5))  'flagX(i,9) 部分係数 CK 深度At 長手_ Oran_B ｵﾗﾝﾀﾞﾋﾞｰﾑ(探針)
                    CJ.KjFlag(i, 12) = Val(Mid(strBuffer, 51, 5))  'flagX(i,10) 部分係数 CK 深度As 短手_ Oran_S ｵﾗﾝﾀﾞﾋﾞｰﾑ(ｽｸﾘｭｰ)
                    CJ.KjFlag(i, 13) = Val(Mid(strBuffer, 56, 5))  'flagX(i,11) 部分係数 CK      ｽｸﾘｭｰ ｶｲﾃﾝ長 KAITN_L

                Next


                strBuffer = sr.ReadLine
                CJ.HFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '浮桟橋と杭の連結位置
                strBuffer = sr.ReadLine
                CJ.NiniH = Val(Mid(strBuffer, 1, 11))    '任意高さ
                strBuffer = sr.ReadLine
                CJ.SntnFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '杭先端条件
                strBuffer = sr.ReadLine
                CJ.Dmn1Flg = CInt(Val(Mid(strBuffer, 1, 11)))    '断面形状I (最大曲げモーメント)
                strBuffer = sr.ReadLine
                CJ.OrykFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '断面諸元I (腐食前・後)
                strBuffer = sr.ReadLine
                CJ.Dmn2Flg = CInt(Val(Mid(strBuffer, 1, 11)))    '断面形状II(各断面)
                strBuffer = sr.ReadLine
                CJ.ZktFlg = CInt(Val(Mid(strBuffer, 1, 11)))     '断面諸元II(腐食前・後)

                '計算条件－条件その2
                strBuffer = sr.ReadLine
                strBuffer = sr.ReadLine
                CJ.NeireFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '根入れ長
                strBuffer = sr.ReadLine
                CJ.Xval = Val(Mid(strBuffer, 1, 11)) '根入れ長Xの値
                strBuffer = sr.ReadLine
                CJ.ρg = Val(Mid(strBuffer, 1, 11))  '海水の単位体積重量( KN/m3 )
                strBuffer = sr.ReadLine
                CJ.Hhwl = Val(Mid(strBuffer, 1, 11))    'H.H.W.L.( m )
                strBuffer = sr.ReadLine
                CJ.Hko = Val(Mid(strBuffer, 1, 11))  '設計波高 ( m )
                strBuffer = sr.ReadLine
                CJ.Yyh = Val(Mid(strBuffer, 1, 11))  '余裕高 ( m )
                strBuffer = sr.ReadLine
                CJ.Kyoheni = Val(Mid(strBuffer, 1, 11))  '許容変位
                strBuffer = sr.ReadLine
                CJ.KuiJijuFlg = CInt(Val(Mid(strBuffer, 1, 11)))    'CHK
                strBuffer = sr.ReadLine
                CJ.BuntanL(0) = Val(Mid(strBuffer, 1, 11))   '長手直角方向No1
                strBuffer = sr.ReadLine
                CJ.BuntanL(1) = Val(Mid(strBuffer, 1, 11))   '長手直角方向No2
                strBuffer = sr.ReadLine
                CJ.BuntanL(2) = Val(Mid(strBuffer, 1, 11))   '長手直角方向No3
                strBuffer = sr.ReadLine
                CJ.BuntanL(3) = Val(Mid(strBuffer, 1, 11))   '長手直角方向No4

                strBuffer = sr.ReadLine
                CJ.BuntanS(0) = Val(Mid(strBuffer, 1, 11))   '短手直角方向No1
                strBuffer = sr.ReadLine
                CJ.BuntanS(1) = Val(Mid(strBuffer, 1, 11))   '短手直角方向No2
                strBuffer = sr.ReadLine
                CJ.BuntanS(2) = Val(Mid(strBuffer, 1, 11))   '短手直角方向No3
                strBuffer = sr.ReadLine
                CJ.BuntanS(3) = Val(Mid(strBuffer, 1, 11))   '短手直角方向No4

                ' Consumes the "$支持力" heading. The dsw value is on the line that follows it.
                strBuffer = sr.ReadLine

                '支持力
                strBuffer = sr.ReadLine
                ' The support section is written with width 8, so from here its values are cut
                ' with Mid(…, 1, 8) instead of width 11.
                CJ.Sj.dsw = CInt(Val(Mid(strBuffer, 1, 8)))  '打設工法
                strBuffer = sr.ReadLine
                CJ.Sj.kuijsw(0) = CInt(Val(Mid(strBuffer, 1, 8)))    '押し込み杭 0：腐食前　1：腐食後
                strBuffer = sr.ReadLine
                CJ.Sj.kuijsw(1) = CInt(Val(Mid(strBuffer, 1, 8)))    '引き込み杭 0：腐食前　1：腐食後
                strBuffer = sr.ReadLine
                CJ.Sj.nk_sw = CInt(Val(Mid(strBuffer, 1, 8)))    '杭先端N値の設定 0:入力値 1:自動計算
                strBuffer = sr.ReadLine
                CJ.Sj.nk_tp24 = CInt(Val(Mid(strBuffer, 1, 8)))  '中堀鋼管(平成24年道路教示方書)
                strBuffer = sr.ReadLine
                CJ.Sj.nk_tp29 = CInt(Val(Mid(strBuffer, 1, 8)))  '中堀鋼管(平成29年道路教示方書)
                ' The sntn_sw line exists only in files whose version number is above 11002. Older
                ' files go straight to the next heading, and sntn_sw keeps the value Mrp_init gave
                ' it.
                If DATA_VER > 11002 Then
                    strBuffer = sr.ReadLine
                    CJ.Sj.sntn_sw = CInt(Val(Mid(strBuffer, 1, 8)))    '杭先端条件sw 0：門型杭毎　1：杭毎
                End If
                '   Empty
                strBuffer = sr.ReadLine

                '打込鋼管(門型杭毎)
                For i = 0 To 1  '杭構成
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).u_n1 = Val(Mid(strBuffer, 1, 8))   '杭先端のN値
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).u_n2 = Val(Mid(strBuffer, 1, 8))   '杭先端上に杭径４倍高さの平均のN値
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).u_a1 = Val(Mid(strBuffer, 1, 8))   '     〃 閉塞率
                    ' A zero in u_a1, including a blank field, is replaced with 1.0, so a value
                    ' loaded into u_a1 here is never 0. The per-pile block below applies the same
                    ' rule.
                    If CJ.Sj.Sntn(i).u_a1 = 0 Then
                        CJ.Sj.Sntn(i).u_a1 = 1.0
                    End If
                Next


                '打込鋼管（杭毎）
                If DATA_VER > 11002 Then
                    ' The per-pile blocks for Ksntn(0) to Ksntn(3) follow the per-pair blocks only
                    ' in files above version 11002. Older files leave Ksntn as Mrp_init set it,
                    ' and the heading of the next per-pair block comes directly after this one.
                    strBuffer = sr.ReadLine   '   Empty
                    For i = 0 To 3  '杭構成
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).u_n1 = Val(Mid(strBuffer, 1, 8))   '杭先端のN値
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).u_n2 = Val(Mid(strBuffer, 1, 8))   '杭先端上に杭径４倍高さの平均のN値
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).u_a1 = Val(Mid(strBuffer, 1, 8))   '     〃 閉塞率
                        If CJ.Sj.Ksntn(i).u_a1 = 0 Then
                            CJ.Sj.Ksntn(i).u_a1 = 1.0
                        End If
                    Next
                End If

                '中堀鋼管（平成24年道路教示方書）(門型杭毎)
                strBuffer = sr.ReadLine   '   Empty
                ' Each pair has five 8-wide lines, nk_kr, nk_kn, nk_n1, nk_n2 and nk_qu, in the
                ' order the writer emits them. The per-pile version below repeats the same five
                ' lines for each of the four piles.
                For i = 0 To 1  '杭構成
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).nk_kr = Val(Mid(strBuffer, 1, 8))  '杭先端の支持層への換算置入れ深さ(m)/杭径
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).nk_kn = Val(Mid(strBuffer, 1, 8))  '杭先端の先端地盤平均のN値
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).nk_n1 = Val(Mid(strBuffer, 1, 8))  '杭先端位置のN値
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).nk_n2 = Val(Mid(strBuffer, 1, 8))  '杭先端位置のN値
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).nk_qu = Val(Mid(strBuffer, 1, 8))  '杭先端の一軸圧縮強度 (tf/m2)→(kN/m2)
                Next


                '中堀鋼管（平成24年道路教示方書）(杭毎)
                If DATA_VER > 11002 Then
                    strBuffer = sr.ReadLine   '   Empty
                    For i = 0 To 3  '杭構成
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).nk_kr = Val(Mid(strBuffer, 1, 8))  '杭先端の支持層への換算置入れ深さ(m)/杭径
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).nk_kn = Val(Mid(strBuffer, 1, 8))  '杭先端の先端地盤平均のN値
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).nk_n1 = Val(Mid(strBuffer, 1, 8))  '杭先端位置のN値
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).nk_n2 = Val(Mid(strBuffer, 1, 8))  '杭先端位置のN値
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).nk_qu = Val(Mid(strBuffer, 1, 8))  '杭先端の一軸圧縮強度 (tf/m2)→(kN/m2)
                    Next
                End If

                '中堀鋼管（平成29年道路教示方書）(門型杭毎)
                strBuffer = sr.ReadLine   '   Empty
                ' The last support block has one 8-wide line per pair, then one per pile in newer
                ' files.
                For i = 0 To 1  '杭構成
                    strBuffer = sr.ReadLine
                    CJ.Sj.Sntn(i).nk_kn_29 = Val(Mid(strBuffer, 1, 8))  '杭先端の先端地盤平均のN値
                Next

                '中堀鋼管（平成29年道路教示方書）(杭毎)
                If DATA_VER > 11002 Then
                    strBuffer = sr.ReadLine   '   Empty
                    For i = 0 To 3  '杭構成
                        strBuffer = sr.ReadLine
                        CJ.Sj.Ksntn(i).nk_kn_29 = Val(Mid(strBuffer, 1, 8))  '杭先端の先端地盤平均のN値
                    Next
                End If

                '部分係数(H30)
                strBuffer = sr.ReadLine
                ' Two headings come before the factors. Each factor line then holds two 8-wide
                ' values: index 0 in columns 1 to 8 and index 1 in columns 9 to 16, the column
                ' order the writer's "常時 ,異常時" heading announces.
                strBuffer = sr.ReadLine     '　常時 ,異常時
                strBuffer = sr.ReadLine
                CJ.BK30.KOK.GS(0) = Val(Mid(strBuffer, 1, 8))  '応力-荷重項
                CJ.BK30.KOK.GS(1) = Val(Mid(strBuffer, 9, 8))  '応力-荷重項
                strBuffer = sr.ReadLine
                CJ.BK30.KOK.GR(0) = Val(Mid(strBuffer, 1, 8))  '応力-抵抗項
                CJ.BK30.KOK.GR(1) = Val(Mid(strBuffer, 9, 8))  '応力-抵抗項
                strBuffer = sr.ReadLine
                CJ.BK30.KOK.mG(0) = Val(Mid(strBuffer, 1, 8))  '応力-調整係数
                CJ.BK30.KOK.mG(1) = Val(Mid(strBuffer, 9, 8))  '応力-調整係数
                strBuffer = sr.ReadLine
                CJ.BK30.KSO.GS(0) = Val(Mid(strBuffer, 1, 8))  '支持力(押込)-荷重項
                CJ.BK30.KSO.GS(1) = Val(Mid(strBuffer, 9, 8))  '支持力(押込)-荷重項
                strBuffer = sr.ReadLine
                CJ.BK30.KSO.GR(0) = Val(Mid(strBuffer, 1, 8))  '支持力(押込)-抵抗項
                CJ.BK30.KSO.GR(1) = Val(Mid(strBuffer, 9, 8))  '支持力(押込)-抵抗項
                strBuffer = sr.ReadLine
                CJ.BK30.KSO.mG(0) = Val(Mid(strBuffer, 1, 8))  '支持力(押込)-調整係数
                CJ.BK30.KSO.mG(1) = Val(Mid(strBuffer, 9, 8))  '支持力(押込)-調整係数
                strBuffer = sr.ReadLine
                CJ.BK30.KSH.GS(0) = Val(Mid(strBuffer, 1, 8))  '支持力(引抜)-荷重項
                CJ.BK30.KSH.GS(1) = Val(Mid(strBuffer, 9, 8))  '支持力(引抜)-荷重項
                strBuffer = sr.ReadLine
                CJ.BK30.KSH.GR(0) = Val(Mid(strBuffer, 1, 8))  '支持力(引抜)-抵抗項
                CJ.BK30.KSH.GR(1) = Val(Mid(strBuffer, 9, 8))  '支持力(引抜)-抵抗項
                strBuffer = sr.ReadLine
                CJ.BK30.KSH.mG(0) = Val(Mid(strBuffer, 1, 8))  '支持力(引抜)-調整係数
                CJ.BK30.KSH.mG(1) = Val(Mid(strBuffer, 9, 8))  '支持力(引抜)-調整係数
                ' Consumes the "$波条件" heading. The next read takes the "$設計波高(m)" heading, and
                ' then come three 8-wide height lines without labels.
                strBuffer = sr.ReadLine


                '波条件
                strBuffer = sr.ReadLine   '"$設計波高(m)"
                For i = 0 To 2
                    strBuffer = sr.ReadLine
                    GAI.Nami.H(i) = Val(Mid(strBuffer, 1, 8))  '設計波高(m)
                Next


                ' The wave-formula values follow the heights without a heading of their own. From
                ' here values return to 11-wide fields until the corrosion tables.
                strBuffer = sr.ReadLine
                GAI.Nami.NamiSkiFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '波圧算定式の設計法
                strBuffer = sr.ReadLine
                GAI.Nami.Fmnu_Add(0) = Val(Mid(strBuffer, 1, 11))    '浮体式係船岸設計施工マニュアル－受圧面積の加算－長手直角方向
                strBuffer = sr.ReadLine
                GAI.Nami.Fmnu_Add(1) = Val(Mid(strBuffer, 1, 11))    '浮体式係船岸設計施工マニュアル－受圧面積の加算－短手直角方向
                strBuffer = sr.ReadLine
                GAI.Nami.Pmnu_Kissui = Val(Mid(strBuffer, 1, 11))    'プレジャーボート用浮桟橋設計マニュアル－浮体の喫水
                strBuffer = sr.ReadLine
                GAI.Nami.Pmnu_ShipL = Val(Mid(strBuffer, 1, 11))     'プレジャーボート用浮桟橋設計マニュアル－船舶の長さ
                '風荷重
                strBuffer = sr.ReadLine
                strBuffer = sr.ReadLine
                GAI.Kaze.Kv = Val(Mid(strBuffer, 1, 11)) '設計風速(m/s)
                strBuffer = sr.ReadLine
                GAI.Kaze.Airρ = Val(Mid(strBuffer, 1, 11))   '空気の密度(kg/m3)
                strBuffer = sr.ReadLine
                GAI.Kaze.UkiKaze_Keisu = Val(Mid(strBuffer, 1, 11))  '浮桟橋－抗力係数
                strBuffer = sr.ReadLine
                GAI.Kaze.UkiKaze_Add(0) = Val(Mid(strBuffer, 1, 11)) '浮桟橋－受圧面積の加算－長手直角方向
                strBuffer = sr.ReadLine
                GAI.Kaze.UkiKaze_Add(1) = Val(Mid(strBuffer, 1, 11)) '浮桟橋－受圧面積の加算－短手直角方向
                strBuffer = sr.ReadLine
                GAI.Kaze.RrkKaze_A = Val(Mid(strBuffer, 1, 11))    '連絡橋－有効投影面積(m2)
                strBuffer = sr.ReadLine
                GAI.Kaze.RrkKaze_Gasuto = Val(Mid(strBuffer, 1, 11))     '連絡橋－ガスト応答係数
                strBuffer = sr.ReadLine
                GAI.Kaze.RrkKaze_Keisu = Val(Mid(strBuffer, 1, 11))  '連絡橋－抗力係数
                strBuffer = sr.ReadLine
                GAI.Kaze.RrkKazeKntFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '連絡橋－検討方向
                '流体力
                strBuffer = sr.ReadLine
                strBuffer = sr.ReadLine
                GAI.Cyoryu.Speed = Val(Mid(strBuffer, 1, 11))    '流速(m/s)
                strBuffer = sr.ReadLine
                GAI.Cyoryu.Keisu = Val(Mid(strBuffer, 1, 11))     '抗力係数
                strBuffer = sr.ReadLine
                GAI.Cyoryu.KntFlg = CInt(Val(Mid(strBuffer, 1, 11)))     '検討方向

                '船舶
                strBuffer = sr.ReadLine
                strBuffer = sr.ReadLine
                GAI.Ship.SetuganPow = Val(Mid(strBuffer, 1, 11)) '接岸力(KN)
                strBuffer = sr.ReadLine
                GAI.Ship.Kenin_Pow = Val(Mid(strBuffer, 1, 11))  '牽引力(KN)

                '他外力
                strBuffer = sr.ReadLine
                ' Reads one block per case index up to MAXKNTNUM - 1: a "$case" heading, then four
                ' horizontal and four vertical items. Each item is a heading line, a name line and
                ' one data line, 25 lines per case in total.
                For i = 0 To MAXKNTNUM - 1  'Case数

                    strBuffer = sr.ReadLine
                    For j = 0 To 3

                        strBuffer = sr.ReadLine   '' 水平力-他外力 No"
                        ' The name line is always present, even when empty, because the writer
                        ' always writes it. Reading it keeps the data line that follows in step.
                        GAI.Hgai(i).H(j).Name = Trim(sr.ReadLine)    '他外力名称
                        strBuffer = sr.ReadLine
                        GAI.Hgai(i).H(j).Check = CInt(Val(Mid(strBuffer, 1, 11)))    '項目項目名称()
                        ' The data line holds nine 11-wide fields starting at columns 1, 12, 23,
                        ' 34, 45, 56, 67, 78 and 89. The fourth is Y for horizontal items and X
                        ' for vertical ones, the fifth is Pow, and the last four are KUIFlg(0) to
                        ' KUIFlg(3).
                        GAI.Hgai(i).H(j).BziFlg = CInt(Val(Mid(strBuffer, 12, 11)))  '印加
                        GAI.Hgai(i).H(j).KntFlg = CInt(Val(Mid(strBuffer, 23, 11)))  '検討時
                        GAI.Hgai(i).H(j).Y = Val(Mid(strBuffer, 34, 11))
                        GAI.Hgai(i).H(j).Pow = Val(Mid(strBuffer, 45, 11))
                        GAI.Hgai(i).H(j).KUIFlg(0) = CInt(Val(Mid(strBuffer, 56, 11)))
                        GAI.Hgai(i).H(j).KUIFlg(1) = CInt(Val(Mid(strBuffer, 67, 11)))
                        GAI.Hgai(i).H(j).KUIFlg(2) = CInt(Val(Mid(strBuffer, 78, 11)))
                        GAI.Hgai(i).H(j).KUIFlg(3) = CInt(Val(Mid(strBuffer, 89, 11)))
                    Next

                    For j = 0 To 3

                        strBuffer = sr.ReadLine
                        GAI.Hgai(i).V(j).Name = Trim(sr.ReadLine)    '他外力名称
                        strBuffer = sr.ReadLine
                        GAI.Hgai(i).V(j).Check = CInt(Val(Mid(strBuffer, 1, 11)))    '項目項目名称()
                        GAI.Hgai(i).V(j).BziFlg = CInt(Val(Mid(strBuffer, 12, 11)))  '印加
                        GAI.Hgai(i).V(j).KntFlg = CInt(Val(Mid(strBuffer, 23, 11)))  '検討時
                        GAI.Hgai(i).V(j).X = Val(Mid(strBuffer, 34, 11))
                        GAI.Hgai(i).V(j).Pow = Val(Mid(strBuffer, 45, 11))
                        GAI.Hgai(i).V(j).KUIFlg(0) = CInt(Val(Mid(strBuffer, 56, 11)))
                        GAI.Hgai(i).V(j).KUIFlg(1) = CInt(Val(Mid(strBuffer, 67, 11)))
                        GAI.Hgai(i).V(j).KUIFlg(2) = CInt(Val(Mid(strBuffer, 78, 11)))
                        GAI.Hgai(i).V(j).KUIFlg(3) = CInt(Val(Mid(strBuffer, 89, 11)))

                    Next j
                Next i

                '杭(鋼管杭)の形状寸法
                If DATA_VER > 11002 Then
                    ' Newer layout, used for versions above 11002. Each pair has TypeFlg, Sg, Ta
                    ' and KtlgFlg, followed by four per-pile lengths in Kokn4. The H-section block
                    ' has the same shape, with its lengths in Hgata4 after a heading and the
                    ' per-pair data.
                    strBuffer = sr.ReadLine

                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).TypeFlg = CInt(Val(Mid(strBuffer, 1, 11)))    'SKK400 SKK490 SM490Y相当 SM570相当
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).Sg = Val(Mid(strBuffer, 1, 11))    '杭No1の杭径
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).Ta = Val(Mid(strBuffer, 1, 11))    '杭No1の肉厚
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).KtlgFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '杭No1のカタログ値の使用
                    Next

                    For i = 0 To 3
                        strBuffer = sr.ReadLine
                        KJ.Kokn4(i).Sb = Val(Mid(strBuffer, 1, 11))  '杭No 杭長(m)
                    Next

                    '杭(H形鋼杭)
                    strBuffer = sr.ReadLine
                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).TypeFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '種類  0:SHK400M  1:SHK490M 
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).H = Val(Mid(strBuffer, 1, 11))   '杭No1の高さ
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).B = Val(Mid(strBuffer, 1, 11))   '杭No1の幅
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).t1 = Val(Mid(strBuffer, 1, 11))  '杭No1のウェブ幅
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).t2 = Val(Mid(strBuffer, 1, 11))  '杭No1のフランジ幅
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).DirectFlg = CInt(Val(Mid(strBuffer, 1, 11)))  '杭No1の設置方向 0:強軸 1:弱軸
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).Kr = CInt(Val(Mid(strBuffer, 1, 11)))    '杭No1の系列
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).KtlgFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '杭No1のカタログ値の使用
                    Next

                    '杭(H形鋼杭)
                    For i = 0 To 3
                        strBuffer = sr.ReadLine
                        KJ.Hgata4(i).L = Val(Mid(strBuffer, 1, 11))  '杭No1
                    Next


                Else
                    '杭(鋼管杭)
                    strBuffer = sr.ReadLine
                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).TypeFlg = CInt(Val(Mid(strBuffer, 1, 11)))    'SKK400 SKK490 SM490Y相当 SM570相当
                        strBuffer = sr.ReadLine
                        ' The older layout stores one length per pair, straight after TypeFlg. It
                        ' is copied to both piles of the pair, Kokn4(2i) and Kokn4(2i + 1), so i =
                        ' 0 fills piles 0 and 1 and i = 1 fills piles 2 and 3.
                        KJ.Kokn4(i * 2).Sb = Val(Mid(strBuffer, 1, 11))  '杭No1の杭長(m)
                        KJ.Kokn4(i * 2 + 1).Sb = KJ.Kokn4(i * 2).Sb

                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).Sg = Val(Mid(strBuffer, 1, 11))    '杭No1の杭径
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).Ta = Val(Mid(strBuffer, 1, 11))    '杭No1の肉厚
                        strBuffer = sr.ReadLine
                        KJ.Kokn(i).KtlgFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '杭No1のカタログ値の使用
                    Next

                    '杭(H形鋼杭)
                    strBuffer = sr.ReadLine
                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).TypeFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '種類  0:SHK400M  1:SHK490M 
                        strBuffer = sr.ReadLine
                        ' The H-section lengths are duplicated per pair in the same way, and they
                        ' sit in the same position, straight after TypeFlg.
                        KJ.Hgata4(i * 2).L = Val(Mid(strBuffer, 1, 11))  '杭No1
                        KJ.Hgata4(i * 2 + 1).L = KJ.Hgata4(i * 2).L
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).H = Val(Mid(strBuffer, 1, 11))   '杭No1の高さ
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).B = Val(Mid(strBuffer, 1, 11))   '杭No1の幅
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).t1 = Val(Mid(strBuffer, 1, 11))  '杭No1のウェブ幅
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).t2 = Val(Mid(strBuffer, 1, 11))  '杭No1のフランジ幅
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).DirectFlg = CInt(Val(Mid(strBuffer, 1, 11)))  '杭No1の設置方向 0:強軸 1:弱軸
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).Kr = CInt(Val(Mid(strBuffer, 1, 11)))    '杭No1の系列
                        strBuffer = sr.ReadLine
                        KJ.Hgata(i).KtlgFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '杭No1のカタログ値の使用
                    Next
                End If


                '横梁(角形鋼管)
                strBuffer = sr.ReadLine
                ' The beam sections have the same layout in every version: two rectangular-tube
                ' entries of five lines, then a heading and two H-section entries of seven lines.
                For i = 0 To 1
                    strBuffer = sr.ReadLine
                    HJ.Kado(i).TypeFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '種類  0:STKR400  1:STKR490
                    strBuffer = sr.ReadLine
                    HJ.Kado(i).H = Val(Mid(strBuffer, 1, 11))    '横梁(1)の高さ
                    strBuffer = sr.ReadLine
                    HJ.Kado(i).B = Val(Mid(strBuffer, 1, 11))    '横梁(1)の幅
                    strBuffer = sr.ReadLine
                    HJ.Kado(i).t = Val(Mid(strBuffer, 1, 11))    '横梁(1)の肉厚
                    strBuffer = sr.ReadLine
                    HJ.Kado(i).R = Val(Mid(strBuffer, 1, 11))    '横梁(1)の外側曲率半径
                Next

                '横梁(H形鋼)
                strBuffer = sr.ReadLine
                For i = 0 To 1
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).TypeFlg = CInt(Val(Mid(strBuffer, 1, 11)))   '種類  0:SS400  1:SM490
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).H = Val(Mid(strBuffer, 1, 11))   '横梁(1)の高さ
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).B = Val(Mid(strBuffer, 1, 11))   '横梁(1)の幅
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).t1 = Val(Mid(strBuffer, 1, 11))  '横梁(1)のウェブ幅
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).t2 = Val(Mid(strBuffer, 1, 11))  '横梁(1)のフランジ幅
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).Kr = CInt(Val(Mid(strBuffer, 1, 11)))    '横梁(1)の系列
                    strBuffer = sr.ReadLine
                    HJ.Hgata(i).KtlgFlg = CInt(Val(Mid(strBuffer, 1, 11)))    'No1のカタログ値の使用
                Next

                '腐食
                If DATA_VER > 11003 Then
                    ' Files above version 11003 carry FskFlg, per-pair service-life values, beam
                    ' values, and then per-pair and per-pile range tables. Older files keep these
                    ' values per pair in one interleaved block and have no FskFlg line or per-pile
                    ' tables.
                    strBuffer = sr.ReadLine '腐食
                    strBuffer = sr.ReadLine
                    FSK.FskFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '腐食のフラグ

                    '耐用年数
                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        ' CInt rounds Tai and TaiDbNen to Integer, while TaiDb keeps its fraction.
                        ' In this layout these values come before the beam values and the tables.
                        FSK.Tai(i) = CInt(Val(Mid(strBuffer, 1, 11)))
                        strBuffer = sr.ReadLine
                        FSK.TaiDbNen(i) = CInt(Val(Mid(strBuffer, 1, 11)))
                        strBuffer = sr.ReadLine
                        FSK.TaiDb(i) = Val(Mid(strBuffer, 1, 11))
                    Next

                    '横梁
                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        FSK.Hari(i).GenFsk = Val(Mid(strBuffer, 1, 11))
                        strBuffer = sr.ReadLine
                        FSK.Hari(i).TaiV = Val(Mid(strBuffer, 1, 11))
                    Next



                    For i = 0 To 1
                        strBuffer = sr.ReadLine '現況データ数
                        ' Each table is a count line, a heading line, then count rows of 8-wide
                        ' columns. A count of 0 or less reads no rows. The count must equal the
                        ' number of rows that follow, or every later value is read from the wrong
                        ' line.
                        FSK.Gate(i).GenNum = CInt(Val(Mid(strBuffer, 1, 11)))    '杭1のデータ数 5, 27
                        strBuffer = sr.ReadLine '範囲上限標高    腐食量
                        For j = 0 To FSK.Gate(i).GenNum - 1
                            strBuffer = sr.ReadLine
                            FSK.Gate(i).GenH(j) = Val(Mid(strBuffer, 1, 8))  '範囲上限標高 5, 27
                            FSK.Gate(i).GenFsk(j) = Val(Mid(strBuffer, 9, 8))  '腐食量 5, 27
                        Next

                        strBuffer = sr.ReadLine '耐用年数データ数
                        FSK.Gate(i).TaiNum = CInt(Val(Mid(strBuffer, 1, 11)))    '杭1のデータ数 5, 27
                        strBuffer = sr.ReadLine '範囲上限標高    腐食量   防食方法
                        ' Service-life rows have three columns: TaiH in columns 1 to 8, TaiV in 9
                        ' to 16, and TaiBou, rounded to Integer, in 17 to 24.
                        For j = 0 To FSK.Gate(i).TaiNum - 1
                            strBuffer = sr.ReadLine
                            FSK.Gate(i).TaiH(j) = Val(Mid(strBuffer, 1, 8))  '範囲上限標高 5, 27
                            FSK.Gate(i).TaiV(j) = Val(Mid(strBuffer, 9, 8))  '腐食速度 5, 27
                            FSK.Gate(i).TaiBou(j) = CInt(Val(Mid(strBuffer, 17, 8)))  '防食方法 5, 27
                        Next
                    Next

                    '腐食
                    '杭1
                    For i = 0 To 3
                        strBuffer = sr.ReadLine '現況データ数
                        ' The FSK.Kui tables for piles 0 to 3 use the same count, heading and row
                        ' layout as the per-pair tables.
                        FSK.Kui(i).GenNum = CInt(Val(Mid(strBuffer, 1, 11)))     '杭1のデータ数 5, 27
                        strBuffer = sr.ReadLine '範囲上限標高    腐食量
                        For j = 0 To FSK.Kui(i).GenNum - 1
                            strBuffer = sr.ReadLine
                            FSK.Kui(i).GenH(j) = Val(Mid(strBuffer, 1, 8))   '範囲上限標高 5, 27
                            FSK.Kui(i).GenFsk(j) = Val(Mid(strBuffer, 9, 8))   '腐食量 5, 27
                        Next

                        strBuffer = sr.ReadLine '耐用年数データ数
                        FSK.Kui(i).TaiNum = CInt(Val(Mid(strBuffer, 1, 11)))     '杭1のデータ数 5, 27
                        strBuffer = sr.ReadLine '範囲上限標高    腐食量   防食方法
                        For j = 0 To FSK.Kui(i).TaiNum - 1
                            strBuffer = sr.ReadLine
                            FSK.Kui(i).TaiH(j) = Val(Mid(strBuffer, 1, 8))   '範囲上限標高 5, 27
                            FSK.Kui(i).TaiV(j) = Val(Mid(strBuffer, 9, 8))   '腐食速度 5, 27
                            FSK.Kui(i).TaiBou(j) = CInt(Val(Mid(strBuffer, 17, 8)))   '防食方法 5, 27
                        Next
                    Next

                Else

                    ' Older corrosion layout. For each pair it holds, in order: Tai, the
                    ' current-state table, the service-life table, TaiDbNen, TaiDb and that pair's
                    ' two beam values. FskFlg and FSK.Kui keep the values Mrp_init gave them.
                    strBuffer = sr.ReadLine
                    For i = 0 To 1
                        strBuffer = sr.ReadLine
                        FSK.Tai(i) = CInt(Val(Mid(strBuffer, 1, 11)))
                        strBuffer = sr.ReadLine
                        FSK.Gate(i).GenNum = CInt(Val(Mid(strBuffer, 1, 11)))    '杭1のデータ数 5, 27
                        strBuffer = sr.ReadLine
                        '範囲上限標高    腐食量
                        For j = 0 To FSK.Gate(i).GenNum - 1
                            strBuffer = sr.ReadLine
                            FSK.Gate(i).GenH(j) = Val(Mid(strBuffer, 1, 8))  '範囲上限標高 5, 27
                            FSK.Gate(i).GenFsk(j) = Val(Mid(strBuffer, 9, 8))  '腐食量 5, 27
                        Next
                        strBuffer = sr.ReadLine
                        '杭1のデータ数 5, 27
                        FSK.Gate(i).TaiNum = CInt(Val(Mid(strBuffer, 1, 11)))
                        strBuffer = sr.ReadLine
                        '範囲上限標高    腐食速度   防食方法
                        For j = 0 To FSK.Gate(i).TaiNum - 1
                            strBuffer = sr.ReadLine
                            FSK.Gate(i).TaiH(j) = Val(Mid(strBuffer, 1, 8))  '範囲上限標高 5, 27
                            FSK.Gate(i).TaiV(j) = Val(Mid(strBuffer, 9, 8))  '腐食速度 5, 27
                            FSK.Gate(i).TaiBou(j) = CInt(Val(Mid(strBuffer, 17, 8)))  '防食方法 5, 27
                        Next
                        strBuffer = sr.ReadLine
                        FSK.TaiDbNen(i) = CInt(Val(Mid(strBuffer, 1, 11)))
                        strBuffer = sr.ReadLine
                        FSK.TaiDb(i) = Val(Mid(strBuffer, 1, 11))
                        strBuffer = sr.ReadLine
                        FSK.Hari(i).GenFsk = Val(Mid(strBuffer, 1, 11))
                        strBuffer = sr.ReadLine
                        FSK.Hari(i).TaiV = Val(Mid(strBuffer, 1, 11))
                    Next
                End If

                '土質条件
                If DATA_VER > 11002 Then
                    ' The JibFlg line exists only above version 11002. In that case the first read
                    ' takes the "$土質条件" heading and the second read takes the flag.
                    strBuffer = sr.ReadLine
                    strBuffer = sr.ReadLine
                    DOS.JibFlg = CInt(Val(Mid(strBuffer, 1, 11)))    '土質条件のフラグ
                End If

                '土層（門型杭毎）
                strBuffer = sr.ReadLine
                ' For each pair: cokjn, the layer count ns, a column heading, then ns rows. Each
                ' row has eight 11-wide fields, hh, c0, kk, fsw, Ksw, nn, kh and ee, starting at
                ' columns 1, 12, 23, 34, 45, 56, 67 and 78.
                For i = 0 To 1
                    strBuffer = sr.ReadLine
                    DOS.Jib(i).cokjn = Val(Mid(strBuffer, 1, 11))
                    strBuffer = sr.ReadLine
                    DOS.Jib(i).ns = CInt(Val(Mid(strBuffer, 1, 11)))
                    strBuffer = sr.ReadLine
                    For j = 0 To DOS.Jib(i).ns - 1
                        strBuffer = sr.ReadLine
                        DOS.Jib(i).hh(j) = Val(Mid(strBuffer, 1, 11))
                        DOS.Jib(i).c0(j) = Val(Mid(strBuffer, 12, 11))
                        DOS.Jib(i).kk(j) = Val(Mid(strBuffer, 23, 11))
                        DOS.Jib(i).fsw(j) = CInt(Val(Mid(strBuffer, 34, 11)))
                        DOS.Jib(i).Ksw(j) = CInt(Val(Mid(strBuffer, 45, 11)))
                        DOS.Jib(i).nn(j) = Val(Mid(strBuffer, 56, 11))
                        DOS.Jib(i).kh(j) = Val(Mid(strBuffer, 67, 11))
                        DOS.Jib(i).ee(j) = Val(Mid(strBuffer, 78, 11))
                    Next
                Next


                '土質条件
                If DATA_VER > 11002 Then
                    '土層（杭毎）
                    strBuffer = sr.ReadLine
                    ' The per-pile soil blocks for Kjib(0) to Kjib(3) have the same layout and
                    ' appear only above version 11002. Older files leave Kjib as Mrp_init set it.
                    For i = 0 To 3
                        strBuffer = sr.ReadLine
                        DOS.Kjib(i).cokjn = Val(Mid(strBuffer, 1, 11))
                        strBuffer = sr.ReadLine
                        DOS.Kjib(i).ns = CInt(Val(Mid(strBuffer, 1, 11)))
                        strBuffer = sr.ReadLine
                        For j = 0 To DOS.Kjib(i).ns - 1
                            strBuffer = sr.ReadLine
                            DOS.Kjib(i).hh(j) = Val(Mid(strBuffer, 1, 11))
                            DOS.Kjib(i).c0(j) = Val(Mid(strBuffer, 12, 11))
                            DOS.Kjib(i).kk(j) = Val(Mid(strBuffer, 23, 11))
                            DOS.Kjib(i).fsw(j) = CInt(Val(Mid(strBuffer, 34, 11)))
                            DOS.Kjib(i).Ksw(j) = CInt(Val(Mid(strBuffer, 45, 11)))
                            DOS.Kjib(i).nn(j) = Val(Mid(strBuffer, 56, 11))
                            DOS.Kjib(i).kh(j) = Val(Mid(strBuffer, 67, 11))
                            DOS.Kjib(i).ee(j) = Val(Mid(strBuffer, 78, 11))
                        Next
                    Next
                End If
                ' The last three lines are single 11-wide values without a heading, matching the
                ' end of the file that OutFile_mrp writes.
                strBuffer = sr.ReadLine
                DOS.Dalph(0) = Val(Mid(strBuffer, 1, 11))
                strBuffer = sr.ReadLine
                DOS.Dalph(1) = Val(Mid(strBuffer, 1, 11))
                strBuffer = sr.ReadLine
                DOS.Qu_Bunbo = Val(Mid(strBuffer, 1, 11))
                Mrp_Copy() 'Formへ渡す
                ' The title becomes frmMainName plus MRP_GATE_FNAME without its last four
                ' characters, so the caller must set MRP_GATE_FNAME beforehand, as File_Open does
                ' through GetFilePath. For example, "pier1.gtp" is shown as "pier1", which
                ' File_Save later turns back into a path.
                frmMain.Text = frmMainName & Left(MRP_GATE_FNAME, Len(MRP_GATE_FNAME) - 4)
                ' Freshly loaded data counts as saved, so SaveCheck does not prompt until Dirty is
                ' set to True again.
                FState.Dirty = False

            End Using

        Catch ex As Exception

            '開けなかった場合
            Err_rt = 1

        End Try

        ' Returns 0 when read through, and 1 when any exception, including a missing file, ends
        ' the read. Values read before it stay in the working data, and Mrp_Copy, the title
        ' update and the Dirty reset are skipped.
        Return Err_rt

    End Function

    ''' <summary>
    ''' Writes every working value to FileName in the newest layout, in Shift-JIS, replacing any
    ''' existing file. Numbers go through ValToStr so each sits right-justified in the columns
    ''' OpenFile_mrp reads, and most lines end with a "$" label meant for human readers. With sw = 0
    ''' the written file becomes the current file; with other values the function only writes and
    ''' hands the data to the C_ set.
    ''' </summary>
    Function OutFile_mrp(ByVal FileName As String, ByVal sw As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim strBuffer As String

        Try
            Using sw1 As New System.IO.StreamWriter(FileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '基本条件
                strBuffer = SYS_VER_NUM
                ' SYS_VER_NUM becomes DATA_VER when the file is read back. The per-pile, sntn_sw,
                ' FskFlg and JibFlg lines are always written below, so OpenFile_mrp reads this
                ' file in step only when that number is above 11003.
                sw1.WriteLine(strBuffer)

                strBuffer = "$基本条件"
                sw1.WriteLine(strBuffer)
                strBuffer = Khn.Title           '模型名
                sw1.WriteLine(strBuffer)
                ' Flags use format "0" and lengths use "0.000", all 11 wide. For example, SkjFlg =
                ' 1 becomes ten spaces and "1", followed by five spaces and the label, which the
                ' reader's Mid(…, 1, 11) leaves out.
                strBuffer = ValToStr(Khn.SkjFlg, "0", 11) & "     $設計法  0:港湾基準　1:漁港基準 "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.BbnFlg, "0", 11) & "     $部分係数を考慮した検討  0:検討する(H30基準)　1:検討しない(H11基準)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.ChkDirectFlg(0), "0", 11) & "     $長手直角方向  0:検討しない　1:検討する"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.ChkDirectFlg(1), "0", 11) & "     $短手直角方向  0:検討しない　1:検討する "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Hari_H(0), "0.000", 11) & "     $杭No1、2の杭頭標高(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Hari_L(0), "0.000", 11) & "     $横梁(1)の長さ(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Hari_H(1), "0.000", 11) & "     $杭No3、4の杭頭標高(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Hari_L(1), "0.000", 11) & "     $横梁(2)の長さ(m) "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Sl, "0.000", 11) & "     $浮桟橋の長手(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Sb, "0.000", 11) & "     $浮桟橋の短手(m) "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Sk, "0.000", 11) & "     $浮桟橋の乾舷高(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Kisui, "0.000", 11) & "     $浮桟橋の喫水(m) "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.KuiFlg, "0", 11) & "     $係留杭 0:鋼管杭 1:H形鋼杭"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.HariFlg, "0", 11) & "     $横梁 0:角形鋼管 1:H形鋼 2:なし "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Choi(0), "0.000", 11) & "     $H.W.L."
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Choi(1), "0.000", 11) & "     $L.W.L. "
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(Khn.Choi(2), "0.000", 11) & "     $任意潮位"
                sw1.WriteLine(strBuffer)
                ' The heading and the raw name each take a line of their own. The reader discards
                ' the heading and trims the name.
                strBuffer = "$任意潮位名称"
                sw1.WriteLine(strBuffer)
                strBuffer = Khn.NiniName        '任意潮位名称
                sw1.WriteLine(strBuffer)

                '計算条件－条件その1
                strBuffer = "$計算条件－条件その1"
                sw1.WriteLine(strBuffer)
                For i = 0 To MAXKNTNUM - 1
                    ' KjFlag(i, 0) is written 5 wide, then the name raw, then twelve 5-wide flags
                    ' on one line, which gives the column offsets 1, 6, 11 and so on that the
                    ' reader uses.
                    strBuffer = ValToStr(CJ.KjFlag(i, 0), "0", 5)               '杭の種類
                    sw1.WriteLine(strBuffer)
                    ' The name is written exactly as stored. A line break inside it would add a
                    ' line and shift every later read by one.
                    strBuffer = CJ.KjFlag(i, 1)
                    sw1.WriteLine(strBuffer)

                    'flagX(i,0) 杭の数
                    'flagX(i,1) 杭No
                    'flagX(i,2) 杭種類
                    'flagX(i,3) 杭配置1
                    'flagX(i,4) 杭配置2
                    'flagX(i,5) 腐食
                    'flagX(i,6) 設置方向
                    'flagX(i,7) 支持力 / 中堀鋼管有効面積 高さ
                    'flagX(i,8) 打設工法
                    'flagX(i,9) 部分係数 CK 深度At 長手_ Oran_B ｵﾗﾝﾀﾞﾋﾞｰﾑ(探針)
                    'flagX(i,10) 部分係数 CK 深度As 短手_ Oran_S ｵﾗﾝﾀﾞﾋﾞｰﾑ(ｽｸﾘｭｰ)
                    'flagX(i,11) 部分係数 CK      ｽｸﾘｭｰ ｶｲﾃﾝ長 KAITN_L

                    strBuffer = _
                        ValToStr(CJ.KjFlag(i, 2), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 3), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 4), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 5), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 6), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 7), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 8), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 9), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 10), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 11), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 12), "0", 5) & _
                        ValToStr(CJ.KjFlag(i, 13), "0", 5)
                    sw1.WriteLine(strBuffer)
                Next
                strBuffer = ValToStr(CJ.HFlg, "0", 11) & "     $浮桟橋と杭の連結位置　0:潮位+波高/2+浮桟橋の乾舷高　1:潮位+波高/2+任意高さ"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.NiniH, "0.000", 11) & "     $任意高さ　　　(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.SntnFlg, "0", 11) & "     $杭先端条件 0;固定 1;ヒンジ"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Dmn1Flg, "0", 11) & "     $断面諸元　0:腐食前　1:腐食後"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.OrykFlg, "0", 11) & "     $応力照査 0;最大曲げモーメント 1;各断面諸元"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Dmn2Flg, "0", 11) & "     $断面諸元　0:腐食前　1:腐食後"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.ZktFlg, "0", 11) & "     $座屈長計算フラグ 0;突出長のみ、1;突出長 + 1/β"
                sw1.WriteLine(strBuffer)

                '計算条件－条件その2
                strBuffer = "$計算条件－条件その2"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.NeireFlg, "0", 11) & "     $根入れ長　0:Σβn・Ln ≧ X　1:L ≧ X/β"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Xval, "0.00", 11) & "     $根入れ長Xの値"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.ρg, "0.000", 11) & "     $海水の単位体積重量(kg/m3)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Hhwl, "0.000", 11) & "     $H.H.W.L. " & "　　　　　　(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Hko, "0.000", 11) & "     $設計波高 " & "　　　　　　(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Yyh, "0.000", 11) & "     $余裕高 " & "　　　　　　(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Kyoheni, "0.000", 11) & "     $浮桟橋と杭の連結位置－許容変位量(m)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.KuiJijuFlg, "0", 11) & "     $断面力計算で使用する杭重量　0:考慮する　1:考慮しない"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanL(0), "0.00", 11) & "     $長手直角方向　杭No1"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanL(1), "0.00", 11) & "     $長手直角方向　杭No2"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanL(2), "0.00", 11) & "     $長手直角方向　杭No3"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanL(3), "0.00", 11) & "     $長手直角方向　杭No4"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanS(0), "0.00", 11) & "     $短手直角方向　杭No1"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanS(1), "0.00", 11) & "     $短手直角方向　杭No2"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanS(2), "0.00", 11) & "     $短手直角方向　杭No3"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.BuntanS(3), "0.00", 11) & "     $短手直角方向　杭No4"
                sw1.WriteLine(strBuffer)

                '支持力
                strBuffer = "$支持力"
                sw1.WriteLine(strBuffer)
                ' The support section switches to width 8. The per-pair labels use piles 1 + 2i
                ' and 2 + 2i, so i = 0 prints piles 1 and 2 and i = 1 prints piles 3 and 4.
                strBuffer = ValToStr(CJ.Sj.dsw, "0", 8) & "     $打設工法 0:打込み 1:中堀鋼管（平成24年道路教示方書） 2:中堀鋼管（平成29年道路教示方書）"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Sj.kuijsw(0), "0", 8) & "     $押し込み杭 0：腐食前　1：腐食後:"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Sj.kuijsw(1), "0", 8) & "     $引き込み杭 0：腐食前　1：腐食後:"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Sj.nk_sw, "0", 8) & "     $杭先端N値の設定 0:入力値 1:自動計算"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Sj.nk_tp24, "0", 8) & "     $中堀鋼管(平成24年道路教示方書)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Sj.nk_tp29, "0", 8) & "     $中堀鋼管(平成29年道路教示方書)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(CJ.Sj.sntn_sw, "0", 8) & "     $杭先端条件sw 0：門型杭毎　1：杭毎"
                sw1.WriteLine(strBuffer)

                '打込鋼管(門型杭毎)
                strBuffer = "$打込鋼管(門型杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).u_n1, "#0.0", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の杭先端のＮ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).u_n2, "#0.0", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の杭先端上に杭径４倍高さの平均Ｎ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).u_a1, "#0.00", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の閉塞率:"
                    sw1.WriteLine(strBuffer)
                Next

                '打込鋼管(杭毎)
                strBuffer = "$打込鋼管(杭毎)"
                sw1.WriteLine(strBuffer)
                ' The per-pile blocks are written for every file alongside the per-pair blocks,
                ' whatever sntn_sw holds, so the file always contains both sets.
                For i = 0 To 3
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).u_n1, "#0.0", 8) & "     $杭No" & 1 + i & "の杭先端のＮ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).u_n2, "#0.0", 8) & "     $杭No" & 1 + i & "の杭先端上に杭径４倍高さの平均Ｎ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).u_a1, "#0.00", 8) & "     $杭No" & 1 + i & "の閉塞率:"
                    sw1.WriteLine(strBuffer)
                Next

                '中堀鋼管（平成24年道路教示方書）(門型杭毎)
                strBuffer = "$中堀鋼管（平成24年道路教示方書）(門型杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).nk_kr, "#0.00", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の支持層への換算値入れ深さ／杭径:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).nk_kn, "#0.0", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の先端地盤平均Ｎ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).nk_n1, "#0.0", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の杭先端位置のＮ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).nk_n2, "#0.0", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の杭先端位置のＮ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).nk_qu, "#0.00", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の一軸圧縮強度 (tf/m2)→(kN/m2):"
                    sw1.WriteLine(strBuffer)
                Next

                '中堀鋼管（平成24年道路教示方書）(杭毎)
                strBuffer = "$中堀鋼管（平成24年道路教示方書）(杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 3
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).nk_kr, "#0.00", 8) & "     $杭No" & 1 + i & "の支持層への換算値入れ深さ／杭径:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).nk_kn, "#0.0", 8) & "     $杭No" & 1 + i & "の先端地盤平均Ｎ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).nk_n1, "#0.0", 8) & "     $杭No" & 1 + i & "の杭先端位置のＮ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).nk_n2, "#0.0", 8) & "     $杭No" & 1 + i & "の杭先端位置のＮ値:"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).nk_qu, "#0.00", 8) & "     $杭No" & 1 + i & "の一軸圧縮強度 (tf/m2)→(kN/m2):"
                    sw1.WriteLine(strBuffer)
                Next

                '中堀鋼管（平成29年道路教示方書）(門型杭毎)
                strBuffer = "$中堀鋼管（平成29年道路教示方書）(門型杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1
                    strBuffer = ValToStr(CJ.Sj.Sntn(i).nk_kn_29, "#0.0", 8) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の先端地盤平均Ｎ値:"
                    sw1.WriteLine(strBuffer)
                Next

                '中堀鋼管（平成29年道路教示方書）(杭毎)
                strBuffer = "$中堀鋼管（平成29年道路教示方書）(杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 3
                    strBuffer = ValToStr(CJ.Sj.Ksntn(i).nk_kn_29, "#0.0", 8) & "     $杭No" & 1 + i & "の先端地盤平均Ｎ値:"
                    sw1.WriteLine(strBuffer)
                Next

                '部分係数(H30)
                strBuffer = "$部分係数(H30)"
                sw1.WriteLine(strBuffer)
                strBuffer = "$常時 ,異常時"
                sw1.WriteLine(strBuffer)
                ' Each partial-factor line holds index 0 and index 1 as two 8-wide fields, then
                ' the label, matching the reader's columns 1 and 9.
                strBuffer = _
                ValToStr(CJ.BK30.KOK.GS(0), "0.00", 8) & ValToStr(CJ.BK30.KOK.GS(1), "0.00", 8) & "     $応力-荷重項"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KOK.GR(0), "0.00", 8) & ValToStr(CJ.BK30.KOK.GR(1), "0.00", 8) & "     $応力-抵抗項"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KOK.mG(0), "0.00", 8) & ValToStr(CJ.BK30.KOK.mG(1), "0.00", 8) & "     $応力-調整係数"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KSO.GS(0), "0.00", 8) & ValToStr(CJ.BK30.KSO.GS(1), "0.00", 8) & "     $支持力(押込)-荷重項"
                sw1.WriteLine(strBuffer)

                strBuffer = _
                ValToStr(CJ.BK30.KSO.GR(0), "0.00", 8) & ValToStr(CJ.BK30.KSO.GR(1), "0.00", 8) & "     $支持力(押込)-抵抗項"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KSO.mG(0), "0.00", 8) & ValToStr(CJ.BK30.KSO.mG(1), "0.00", 8) & "     $支持力(押込)-調整係数"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KSH.GS(0), "0.00", 8) & ValToStr(CJ.BK30.KSH.GS(1), "0.00", 8) & "     $支持力(引抜)-荷重項"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KSH.GR(0), "0.00", 8) & ValToStr(CJ.BK30.KSH.GR(1), "0.00", 8) & "     $支持力(引抜)-抵抗項"
                sw1.WriteLine(strBuffer)
                strBuffer = _
                ValToStr(CJ.BK30.KSH.mG(0), "0.00", 8) & ValToStr(CJ.BK30.KSH.mG(1), "0.00", 8) & "     $支持力(引抜)-調整係数"
                sw1.WriteLine(strBuffer)

                '波条件
                strBuffer = "$波条件"
                sw1.WriteLine(strBuffer)

                strBuffer = "$設計波高(m)"
                sw1.WriteLine(strBuffer)
                ' Three heights, 8 wide and without a label, after two headings. The reader
                ' consumes both headings before its three-line loop.
                For i = 0 To 2
                    strBuffer = ValToStr(GAI.Nami.H(i), "0.000", 8)           '設計波高(m)
                    sw1.WriteLine(strBuffer)
                Next

                ' From this line on, single values are again written 11 wide and follow the
                ' heights without a separate heading.
                strBuffer = ValToStr(GAI.Nami.NamiSkiFlg, "0", 11) & "     $波圧算定式の設計法 0：浮体式係船岸設計施工マニュアル　1：プレジャーボート用浮桟橋設計マニュアル"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Nami.Fmnu_Add(0), "0.000", 11) & "     $浮体式係船岸設計施工マニュアル－受圧面積の加算－長手直角方向"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Nami.Fmnu_Add(1), "0.000", 11) & "     $浮体式係船岸設計施工マニュアル－受圧面積の加算－短手直角方向"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Nami.Pmnu_Kissui, "0.000", 11) & "     プレジャーボート用浮桟橋設計マニュアル－浮体の喫水"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Nami.Pmnu_ShipL, "0.0", 11) & "     プレジャーボート用浮桟橋設計マニュアル－船舶の長さ"
                sw1.WriteLine(strBuffer)

                '風荷重
                strBuffer = "$風荷重"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.Kv, "0.000", 11) & "     $設計風速(m/s)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.Airρ, "0.000", 11) & "     $空気の密度(kg/m3)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.UkiKaze_Keisu, "0.000", 11) & "     $浮桟橋－抗力係数"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.UkiKaze_Add(0), "0.000", 11) & "     $浮桟橋－受圧面積の加算－長手直角方向"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.UkiKaze_Add(1), "0.000", 11) & "     $浮桟橋－受圧面積の加算－短手直角方向"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.RrkKaze_A, "0.00", 11) & "     $連絡橋－有効投影面積(m2)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.RrkKaze_Gasuto, "0.0", 11) & "     $連絡橋－ガスト応答係数"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.RrkKaze_Keisu, "0.000", 11) & "     $連絡橋－抗力係数"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Kaze.RrkKazeKntFlg, "0", 11) & "     $連絡橋－検討方向　0:長手直角方向　1:短手直角方向"
                sw1.WriteLine(strBuffer)

                '流体力
                strBuffer = "$流体力"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Cyoryu.Speed, "0.000", 11) & "     $流速(m/s)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Cyoryu.Keisu, "0.000", 11) & "     $抗力係数"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Cyoryu.KntFlg, "0", 11) & "     $検討方向　0:長手直角方向　1:短手直角方向"
                sw1.WriteLine(strBuffer)

                '船舶
                strBuffer = "$船舶"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Ship.SetuganPow, "0.00", 11) & "     $接岸力(kN)"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(GAI.Ship.Kenin_Pow, "0.00", 11) & "     $牽引力(kN)"
                sw1.WriteLine(strBuffer)

                '他荷重
                strBuffer = "$他外力"
                sw1.WriteLine(strBuffer)
                ' Writes a numbered "$case" block for every case index up to MAXKNTNUM - 1,
                ' whether or not KjFlag marks the case, so the reader's fixed block count stays
                ' aligned.
                For i = 0 To MAXKNTNUM - 1
                    strBuffer = "$case" & i + 1
                    sw1.WriteLine(strBuffer)
                    For j = 0 To 3
                        strBuffer = "$水平力-他外力 No" & j + 1
                        sw1.WriteLine(strBuffer)

                        strBuffer = GAI.Hgai(i).H(j).Name                       '他外力名称
                        sw1.WriteLine(strBuffer)
                        ' Nine 11-wide fields in the order the reader cuts them. Check, BziFlg,
                        ' KntFlg and the four KUIFlg entries use format "0"; Y and Pow use
                        ' "0.000".
                        strBuffer = _
                        ValToStr(GAI.Hgai(i).H(j).Check, "0", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).BziFlg, "0", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).KntFlg, "0", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).Y, "0.000", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).Pow, "0.000", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).KUIFlg(0), "0", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).KUIFlg(1), "0", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).KUIFlg(2), "0", 11) & _
                        ValToStr(GAI.Hgai(i).H(j).KUIFlg(3), "0", 11)           '項目(水平力)、印加済み、検討時
                        sw1.WriteLine(strBuffer)

                    Next
                    For j = 0 To 3

                        strBuffer = "$鉛直力-他外力 No" & j + 1
                        sw1.WriteLine(strBuffer)

                        strBuffer = GAI.Hgai(i).V(j).Name                       '他外力名称
                        sw1.WriteLine(strBuffer)
                        strBuffer = _
                        ValToStr(GAI.Hgai(i).V(j).Check, "0", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).BziFlg, "0", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).KntFlg, "0", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).X, "0.000", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).Pow, "0.000", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).KUIFlg(0), "0", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).KUIFlg(1), "0", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).KUIFlg(2), "0", 11) & _
                        ValToStr(GAI.Hgai(i).V(j).KUIFlg(3), "0", 11)           '項目(鉛直力)、印加済み、検討時
                        sw1.WriteLine(strBuffer)
                    Next
                Next

                '杭(鋼管杭)の形状寸法
                strBuffer = "$杭(鋼管杭)の形状寸法"
                sw1.WriteLine(strBuffer)
                ' Both pile types are written in the newer per-pair-then-per-pile order, whichever
                ' type KuiFlg selects, so a file read back through the newer branch finds every
                ' block.
                For i = 0 To 1
                    strBuffer = ValToStr(KJ.Kokn(i).TypeFlg, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の種類  1:SKK400  2:SKK490 3:SM490Y相当 4:SM570相当"    'Flag
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Kokn(i).Sg, "0.0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の杭径 　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Kokn(i).Ta, "0.0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の肉厚   　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Kokn(i).KtlgFlg, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "のカタログ値の使用 0:使用しない 1:使用する"
                    sw1.WriteLine(strBuffer)
                Next

                ' Four per-pile lengths follow the per-pair pipe data. A file written here
                ' therefore never has the older layout with one length per pair.
                For i = 0 To 3
                    strBuffer = ValToStr(KJ.Kokn4(i).Sb, "0.000", 11) & "     $杭No" & 1 + i & "の杭長 　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                Next


                '杭(H形鋼杭)の形状寸法
                strBuffer = "$杭(H形鋼杭)の形状寸法"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1
                    strBuffer = ValToStr(KJ.Hgata(i).TypeFlg, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の種類  0:SHK400M  1:SHK490M "
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).H, "0.0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の高さ 　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).B, "0.0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の幅   　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).t1, "0.0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "のウェブ幅   　　　　 (m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).t2, "0.0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "のフランジ幅　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).DirectFlg, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の設置方向  0:強軸 1:弱軸"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).Kr, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の系列"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(KJ.Hgata(i).KtlgFlg, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "のカタログ値の使用 0:使用しない 1:使用する"
                    sw1.WriteLine(strBuffer)
                Next

                For i = 0 To 3
                    strBuffer = ValToStr(KJ.Hgata4(i).L, "0.000", 11) & "     $杭No" & 1 + i & "の杭長 　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                Next


                '横梁(角形鋼管)の形状寸法
                strBuffer = "$横梁(角形鋼管)の形状寸法"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1
                    ' Beam labels number the beams 1 and 2 from i + 1. Beam data has no per-pile
                    ' part and keeps the same layout in every version.
                    strBuffer = ValToStr(HJ.Kado(i).TypeFlg, "0", 11) & "     $横梁(" & 1 + i & ")の種類  0:STKR400  1:STKR490"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Kado(i).H, "0.0", 11) & "     $横梁(" & 1 + i & ")の高さ 　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Kado(i).B, "0.0", 11) & "     $横梁(" & 1 + i & ")の幅   　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Kado(i).t, "0.0", 11) & "     $横梁(" & 1 + i & ")の肉厚   　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Kado(i).R, "0.0", 11) & "     $横梁(" & 1 + i & ")の外側曲率半径　 　　　(m)"
                    sw1.WriteLine(strBuffer)
                Next

                '横梁(H形鋼)の形状寸法
                strBuffer = "$横梁(H形鋼)の形状寸法"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1

                    strBuffer = ValToStr(HJ.Hgata(i).TypeFlg, "0", 11) & "     $横梁(" & 1 + i & ")の種類  0:SS400  1:SM490 "
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Hgata(i).H, "0.0", 11) & "     $横梁(" & 1 + i & ")の高さ 　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Hgata(i).B, "0.0", 11) & "     $横梁(" & 1 + i & ")の幅   　　　　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Hgata(i).t1, "0.0", 11) & "     $横梁(" & 1 + i & ")のウェブ幅   　　　　 (m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Hgata(i).t2, "0.0", 11) & "     $横梁(" & 1 + i & ")のフランジ幅　　　　　(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Hgata(i).Kr, "0", 11) & "     $横梁(" & 1 + i & ")の系列"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(HJ.Hgata(i).KtlgFlg, "0", 11) & "     $横梁(" & 1 + i & ")のカタログ値の使用 0:使用しない 1:使用する"
                    sw1.WriteLine(strBuffer)
                Next

                '腐食
                strBuffer = "$腐食"
                sw1.WriteLine(strBuffer)

                strBuffer = ValToStr(FSK.FskFlg, "0", 11) & "     $腐食のフラグ  0:門型杭毎に設定 1:杭毎に設定"
                sw1.WriteLine(strBuffer)

                '耐用年数
                For i = 0 To 1
                    ' Newer corrosion layout: for each pair the service life, TaiDbNen and TaiDb;
                    ' then for each beam GenFsk and TaiV; then the tables. OpenFile_mrp reads it
                    ' this way only when DATA_VER is above 11003.
                    strBuffer = ValToStr(FSK.Tai(i), "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "耐用年数(年)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(FSK.TaiDbNen(i), "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の電気防食有効年数"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(FSK.TaiDb(i), "0.00", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の電気防食率"
                    sw1.WriteLine(strBuffer)
                Next

                '横梁
                For i = 0 To 1
                    strBuffer = ValToStr(FSK.Hari(i).GenFsk, "0.000", 11) & "     $横梁(" & 1 + i & ")の現況の腐食量　　　　(mm)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = ValToStr(FSK.Hari(i).TaiV, "0.000", 11) & "     $横梁(" & 1 + i & ")の腐食速度　　　　(mm/年)"
                    sw1.WriteLine(strBuffer)
                Next

                '腐食
                '杭1
                For i = 0 To 1
                    ' The count line comes first and the loop then writes exactly that many rows,
                    ' which is how the reader knows how many rows to take. For example, GenNum = 3
                    ' gives the count line, a column heading and three rows of two 8-wide values.
                    strBuffer = ValToStr(FSK.Gate(i).GenNum, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の現況データ数"          '杭1のデータ数 5, 27
                    sw1.WriteLine(strBuffer)
                    strBuffer = "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の範囲上限標高(m)  腐食量(mm)"    '範囲上限標高    腐食量
                    sw1.WriteLine(strBuffer)
                    For j = 0 To FSK.Gate(i).GenNum - 1
                        strBuffer = _
                        ValToStr(FSK.Gate(i).GenH(j), "0.000", 8) & _
                        ValToStr(FSK.Gate(i).GenFsk(j), "0.000", 8)
                        sw1.WriteLine(strBuffer)
                    Next

                    strBuffer = ValToStr(FSK.Gate(i).TaiNum, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の耐用期間データ数"       '杭1のデータ数 5, 27
                    sw1.WriteLine(strBuffer)
                    ' The service-life rows carry a third 8-wide column, TaiBou, so the reader
                    ' cuts columns 1, 9 and 17.
                    strBuffer = "     $範囲上限標高(m)  腐食速度(m/s)  防食方法(0:防食無し 1:電気防食)"     '範囲上限標高    腐食速度   防食方法
                    sw1.WriteLine(strBuffer)
                    For j = 0 To FSK.Gate(i).TaiNum - 1
                        strBuffer = _
                        ValToStr(FSK.Gate(i).TaiH(j), "0.000", 8) & _
                        ValToStr(FSK.Gate(i).TaiV(j), "0.000", 8) & _
                        ValToStr(FSK.Gate(i).TaiBou(j), "0", 8)
                        sw1.WriteLine(strBuffer)
                    Next
                Next

                '腐食
                '杭1
                For i = 0 To 3
                    strBuffer = ValToStr(FSK.Kui(i).GenNum, "0", 11) & "     $杭No" & 1 + i & "の現況データ数"          '杭1のデータ数 5, 27
                    sw1.WriteLine(strBuffer)
                    strBuffer = "     $杭No" & 1 + i & "の範囲上限標高(m)  腐食量(mm)"    '範囲上限標高    腐食量
                    sw1.WriteLine(strBuffer)
                    For j = 0 To FSK.Kui(i).GenNum - 1
                        strBuffer = _
                        ValToStr(FSK.Kui(i).GenH(j), "0.000", 8) & _
                        ValToStr(FSK.Kui(i).GenFsk(j), "0.000", 8)
                        sw1.WriteLine(strBuffer)
                    Next

                    strBuffer = ValToStr(FSK.Kui(i).TaiNum, "0", 11) & "     $杭No" & 1 + i & "の耐用期間データ数"       '杭1のデータ数 5, 27
                    sw1.WriteLine(strBuffer)
                    strBuffer = "     $範囲上限標高(m)  腐食速度(m/s)  防食方法(0:防食無し 1:電気防食)"     '範囲上限標高    腐食速度   防食方法
                    sw1.WriteLine(strBuffer)
                    For j = 0 To FSK.Kui(i).TaiNum - 1
                        strBuffer = _
                        ValToStr(FSK.Kui(i).TaiH(j), "0.000", 8) & _
                        ValToStr(FSK.Kui(i).TaiV(j), "0.000", 8) & _
                        ValToStr(FSK.Kui(i).TaiBou(j), "0", 8)
                        sw1.WriteLine(strBuffer)
                    Next
                Next

                '土質条件
                strBuffer = "$土質条件"
                sw1.WriteLine(strBuffer)
                ' JibFlg is always written, and the reader looks for it only when DATA_VER is
                ' above 11002.
                strBuffer = ValToStr(DOS.JibFlg, "0", 11) & "     $土層条件のフラグ  0:門型杭毎に設定 1:杭毎に設定"
                sw1.WriteLine(strBuffer)

                '土層（門型杭毎）
                strBuffer = "$土層(門型杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 1
                    strBuffer = _
                        ValToStr(DOS.Jib(i).cokjn, "0.000", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の粘着力基準高(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = _
                        ValToStr(DOS.Jib(i).ns, "0", 11) & "     $杭No" & 1 + i * 2 & "杭No" & 2 + i * 2 & "の土層数"
                    sw1.WriteLine(strBuffer)
                    ' A column heading line is written before each layer table, even when ns is 0.
                    ' The reader discards it and then reads ns rows.
                    strBuffer = _
                        "$層上限の標高(m) 粘着力 粘着勾配 周面摩擦 khの計算方法 N値(回) 地盤反力係数 変形係数"
                    sw1.WriteLine(strBuffer)
                    For j = 0 To DOS.Jib(i).ns - 1
                        strBuffer = _
                            ValToStr(DOS.Jib(i).hh(j), "0.000", 11) & _
                            ValToStr(DOS.Jib(i).c0(j), "0.000", 11) & _
                            ValToStr(DOS.Jib(i).kk(j), "0.000", 11) & _
                            ValToStr(DOS.Jib(i).fsw(j), "0", 11) & _
                            ValToStr(DOS.Jib(i).Ksw(j), "0", 11) & _
                            ValToStr(DOS.Jib(i).nn(j), "0.0", 11) & _
                            ValToStr(DOS.Jib(i).kh(j), "0.0", 11) & _
                            ValToStr(DOS.Jib(i).ee(j), "0.0", 11)
                        sw1.WriteLine(strBuffer)
                    Next
                Next

                '土層（杭毎）
                strBuffer = "$土層(杭毎)"
                sw1.WriteLine(strBuffer)
                For i = 0 To 3
                    strBuffer = _
                        ValToStr(DOS.Kjib(i).cokjn, "0.000", 11) & "     $杭No" & 1 + i & "の粘着力基準高(m)"
                    sw1.WriteLine(strBuffer)
                    strBuffer = _
                        ValToStr(DOS.Kjib(i).ns, "0", 11) & "     $杭No" & 1 + i & "の土層数"
                    sw1.WriteLine(strBuffer)
                    strBuffer = _
                        "$層上限の標高(m) 粘着力 粘着勾配 周面摩擦 khの計算方法 N値(回) 地盤反力係数 変形係数"
                    sw1.WriteLine(strBuffer)
                    For j = 0 To DOS.Kjib(i).ns - 1
                        strBuffer = _
                            ValToStr(DOS.Kjib(i).hh(j), "0.000", 11) & _
                            ValToStr(DOS.Kjib(i).c0(j), "0.000", 11) & _
                            ValToStr(DOS.Kjib(i).kk(j), "0.000", 11) & _
                            ValToStr(DOS.Kjib(i).fsw(j), "0", 11) & _
                            ValToStr(DOS.Kjib(i).Ksw(j), "0", 11) & _
                            ValToStr(DOS.Kjib(i).nn(j), "0.0", 11) & _
                            ValToStr(DOS.Kjib(i).kh(j), "0.0", 11) & _
                            ValToStr(DOS.Kjib(i).ee(j), "0.0", 11)
                        sw1.WriteLine(strBuffer)
                    Next
                Next

                ' The last three values are written without a heading, matching the reader's final
                ' three reads.
                strBuffer = ValToStr(DOS.Dalph(0), "0.0", 11) & "     $係数α　Ｎ値⇒相関式"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(DOS.Dalph(1), "0.0", 11) & "     $係数α　E0値⇒相関式"
                sw1.WriteLine(strBuffer)
                strBuffer = ValToStr(DOS.Qu_Bunbo, "0.0", 11) & "     $粘性度からkh値の分母の値"
                sw1.WriteLine(strBuffer)

                ' Mrp_Copy runs inside the Using block, after the last line is queued and before
                ' Close flushes the writer. An exception raised by the hand-off is therefore also
                ' returned as 1.
                Mrp_Copy()
                ' Only sw = 0 makes FileName the current file: it updates the path and name
                ' globals, sets the title to the name without extension and clears Dirty. Both
                ' callers in this module pass 0.
                If sw = 0 Then
                    GetFilePath(FileName, MRP_GATE_FPATH, MRP_GATE_FNAME)
                    frmMain.Text = frmMainName & Left(MRP_GATE_FNAME, Len(MRP_GATE_FNAME) - 4)
                    FState.Dirty = False
                End If
                sw1.Close()
            End Using

        Catch ex As Exception
            '開けなかった場合
            Return 1
        End Try

        ' Returns 0 once written, and 1 when an error while writing is caught in the block above.
        Return 0

    End Function

    ''' <summary>
    ''' Reads a comma-separated result file into Rst. The layout depends on the loaded input, so the
    ''' matching input must already be in memory. Direction blocks exist where Khn.ChkDirectFlg(i)
    ''' is 1, case blocks where CJ.KjFlag(j, 0) is 1, beam rows only for direction 0 when HariFlg is
    ''' not 2, and CJ.NeireFlg decides each embedment row's second line. Returns 0 when read through
    ''' and 1 on any exception, leaving Rst partly filled.
    ''' </summary>
    Function GetRstData(ByVal FileName As String)

        Dim buf1() As String

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' Rst and every OrykShji entry, with its four Kui and two Hari items, are reset
                ' first. Directions and cases that are skipped below then keep initial values
                ' instead of values from an earlier result.
                Rst.Init()

                For i = 0 To 1
                    For j = 0 To MAXKNTNUM - 1
                        Rst.OrykShji(i, j).Init()
                        For k = 0 To 3
                            Rst.OrykShji(i, j).Kui(k).Init()
                        Next
                        For k = 0 To 1
                            Rst.OrykShji(i, j).Hari(k).Init()
                        Next
                    Next
                Next

                ' The first line holds three comma-separated values. A line with fewer than three
                ' fields raises an index error, which ends the read with a return of 1.
                buf1 = Split(sr.ReadLine, ",")

                Rst.SkiFlg = Val(buf1(0))     '計算日データ
                Rst.BbnFlg = Val(buf1(1))    '部分係数を考慮した検討
                Rst.NeireFlg = Val(buf1(2))     '根入れ長

                For i = 0 To 1
                    If Khn.ChkDirectFlg(i) = 1 Then


                        For j = 0 To MAXKNTNUM - 1
                            ' For each marked case the block is: a skipped line, a line whose
                            ' first field is the case name, a skipped line, four stress rows,
                            ' optionally two beam rows, a skipped line, four support rows, a
                            ' skipped line and four displacement rows.
                            If CJ.KjFlag(j, 0) = 1 Then
                                sr.ReadLine()

                                buf1 = Split(sr.ReadLine, ",")
                                Rst.Name(j) = buf1(0)    '杭の名称

                                sr.ReadLine()

                                For k = 0 To 3
                                    buf1 = Split(sr.ReadLine, ",")
                                    Rst.OrykShji(i, j).Kui(k).Oryk_Flg = Val(buf1(0))         '項目
                                    Rst.OrykShji(i, j).Kui(k).Oryk_Bunsi = Val(buf1(1))       '計算値
                                    Rst.OrykShji(i, j).Kui(k).Oryk_Bunbo = Val(buf1(2))       '   〃
                                Next

                                ' Beam rows appear only in the direction 0 block and only when
                                ' HariFlg is not 2, the value the writer's label gives for no
                                ' beam. With HariFlg = 2 the next line read is the separator
                                ' before the support rows.
                                If i = 0 And Khn.HariFlg <> 2 Then
                                    For k = 0 To 1
                                        buf1 = Split(sr.ReadLine, ",")
                                        Rst.OrykShji(i, j).Hari(k).Oryk_Flg = Val(buf1(0))         '項目
                                        Rst.OrykShji(i, j).Hari(k).Oryk_Bunsi = Val(buf1(1))       '計算値
                                        Rst.OrykShji(i, j).Hari(k).Oryk_Bunbo = Val(buf1(2))       '   〃
                                    Next
                                End If

                                sr.ReadLine()

                                For k = 0 To 3
                                    buf1 = Split(sr.ReadLine, ",")
                                    Rst.OrykShji(i, j).Kui(k).Sji_Flg = Val(buf1(0))          '項目
                                    Rst.OrykShji(i, j).Kui(k).Sji_Bunsi = Val(buf1(1))        '計算値
                                    Rst.OrykShji(i, j).Kui(k).Sji_Bunbo = Val(buf1(2))        '   〃
                                Next

                                sr.ReadLine()

                                For k = 0 To 3
                                    buf1 = Split(sr.ReadLine, ",")
                                    Rst.OrykShji(i, j).Kui(k).Heni_Flg = Val(buf1(0))         '項目
                                    Rst.OrykShji(i, j).Kui(k).Heni = Val(buf1(1))             '片押し変位
                                    Rst.OrykShji(i, j).Kui(k).KyoHeni = Val(buf1(2))           '許容変位
                                Next
                            End If
                        Next



                        ' After the case blocks of a checked direction come one separator line and
                        ' four embedment entries, one per pile. Each entry is two lines.
                        sr.ReadLine()


                        For j = 0 To 3
                            buf1 = Split(sr.ReadLine, ",")
                            Rst.NirKui(i, j).NeiFlg = Val(buf1(0))     '判定フラグ
                            Rst.NirKui(i, j).f = Val(buf1(1))     '定数
                            Rst.NirKui(i, j).NesNeire = Val(buf1(2))     '必要根入れ長
                            ' The second line is chosen by CJ.NeireFlg from the input, not by
                            ' Rst.NeireFlg from this file. With 0 its fields are SgBL and XVal;
                            ' otherwise they are XVal and NesXval.
                            If CJ.NeireFlg = 0 Then
                                buf1 = Split(sr.ReadLine, ",")
                                Rst.NirKui(i, j).SgBL = Val(buf1(0))     '換算根入長/杭経
                                Rst.NirKui(i, j).XVal = Val(buf1(1))     '根入れ長(m)
                            Else
                                buf1 = Split(sr.ReadLine, ",")
                                Rst.NirKui(i, j).XVal = Val(buf1(0))    '根入れ長(m)
                                Rst.NirKui(i, j).NesXval = Val(buf1(1))     '必要根入れ長(m)
                            End If
                        Next
                    End If
                Next

                ' After the direction loop come one separator line and two pile-head rows, for
                ' indexes 0 and 1. These are read whichever directions were checked.
                sr.ReadLine()

                For i = 0 To 1

                    buf1 = Split(sr.ReadLine, ",")
                    Rst.TenbFlg(i) = Val(buf1(0))    '項目
                    Rst.Tenb(i) = Val(buf1(1))    '杭頭変位
                    Rst.Nes_Tenb(i) = Val(buf1(2))    '必要杭頭変位(m)


                Next


            End Using

            ' Returning from inside the Using still closes the reader. 0 means every expected line
            ' was read and split without an exception.
            Return 0

        Catch ex As Exception
            Return 1

        End Try

    End Function

End Module
