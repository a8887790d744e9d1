Imports itextsharp
Imports itextsharp.text
Imports itextsharp.text.pdf
Imports System.Security.Cryptography
Imports System.IO
''' <summary>
''' Every field here is shared by all forms for the whole run, and a value stays until some screen
''' overwrites it.
''' </summary>
Module Common

    Public gFrmSetRaavi As String
    ''' <summary>
    ''' gFrm and the other Form and control fields are Nothing until assigned, so using a member
    ''' before that raises NullReferenceException.
    ''' </summary>
    Public gFrm As Form
    Public gPromptFrm As Form
    Public gTypingFrm As String
#Region "declaration"
    ''' <summary>
    ''' String fields that were never set are Nothing, and VB's = treats Nothing as equal to "", so
    ''' such checks pass before any assignment.
    ''' </summary>
    Public gFrmRvwPara As Form
    Public gCascade As Boolean
    Public gPictureBox As PictureBox
    Public gPicBox As PictureBox
    Public gPicxname As String
    Public gCount As Integer
    Public gAutofcslettersfontsize As Integer
    Public gNoofLetters As String
    Public gFrmName As String
    Public gGviaMpFkey As Integer
    Public gGviaMpText As String
    Public gGviaMpFrmName As String
    Public gGviaMpMode As String

    Public gLblNum As Integer
    Public gRes As Boolean
    Public gcheckblank As Boolean
    Public gFrmStatus As String
    Public gEngChar As String
    Public gRaaviChar As String
    Public gCCKeyname As String
    Public gSBFilename As String
    Public gEngSBLetter As String
    Public gRaviSBLetter As String
    Public gActiveControl As String
    Public gPictureBoxName As String
    Public gTxtbox As RichTextBox

    Public gAtPos As Integer
    Public gTxtboxsub As String
    Public gControlname As String
    Public gUpperCase As String
    Public gLowerCase As String
    Public gFromSubPnl As String
    Public gcheckbox5Status As Boolean
    Public gLayout As String
    Public gRaaviLetterFn As String
    Public gEngLetterFn As String


    Public gcheckscreen60 As String
    Public gstartpnt As Integer
    Public gfontSizecheck As Integer
    Public gstyle As String
    Public gBackColor As Boolean
    Public gClickedPictureName As String
    Public gtypewrite As String
    Public gEngLetter As String
    Public gRaviLetter As String
    Public gFontName1 As String
    Public gFontSize1 As String
    Public gkeynumber As Integer
    Public gkeyValue As Integer
    Public gExam As String
    Public gFontSize As Integer
    Public gPara As String
    Public gcount1 As Integer
    Public gRaviWord As String
    Public gcheckAltVar As Boolean
    Public gParaDisp As String
    Public gParaCont As String
    Public gTest As String
    Public gWho As String
    Public gPromptString As String
    Public gClsCont As String
    Public gCam As String
    Public gCls As String
    Public gCampus As String
    Public gParaID As String
    Public gUcanned As Boolean
    Public gAllWords As String
    Public gAltVarWords As String
    Public gLetterLogin As String
    Public gVersionNo As String
    Public gLeSet As String
    Public gLIstNo As String
    Public gChapter As String
    Public gTextbooknumber As String
    Public gDevelopername As String
    Public gFile As String
    Public gBackup As Boolean
    Public gBackupFileName As String
    Public gCmn As String
    Public gStuName As String
    Public gpracDocpath As String
    Public gFontID As String
    Public gMode As String
    Public gParaNo As Integer
    Public gIntMenu As Integer
    Public gPracType As String
    Public gSSPW As String
    Public gparafields As String
    Public gAppPath As String
    Public gDocName As String
#End Region

    ''' <summary>
    ''' Members take the default values 0 to 4 in declared order, so reordering them changes any
    ''' numeric value already compared or stored.
    ''' </summary>
    Public Enum __FontStyle
        fntBold
        fntItalic
        fntUnderline
        fntStrikethrough
        fntAllStyles
    End Enum
#Region "Expansion Folder"
    ''' <summary>
    ''' Returns the full path of a Canfor .chk file under data\Temp2\CanExp and creates folders on
    ''' the way; the .chk file itself is never created here.
    ''' </summary>
    Function getCanExpSaveFolder(ByVal camPusName As String) As String

        Dim myFol As String
        Dim folName As String
        Dim fileName As String
        Dim strPath As String
        Dim myfile As String

        ' gAppPath is joined without a separator, so it must end with a backslash.
        myFol = gAppPath & "data\Temp2\CanExp"

        ' Dir returns "" for a missing folder, and MkDir raises an error for one that already
        ' exists, so the check comes first.
        If Dir(myFol, vbDirectory) = "" Then MkDir(myFol)

        ' The main campus gets its file directly in CanExp, with no subfolder.
        If camPusName = "RaaviTTMain" Then
            ' Drops the last two characters of gDocName, so "LessonAB" gives "CanforLesson.chk";
            ' gDocName must be at least two characters long or Mid raises an error.
            folName = Mid(gDocName, 1, Len(gDocName) - 2)
            fileName = "Canfor" & folName & ".chk"
            strPath = myFol & "\" & fileName
            myfile = Dir(strPath)
            If myfile = "" Then Directory.CreateDirectory(myFol)
        Else
            ' Any other campus gets its own subfolder, so "North" gives
            ' CanExp\CanforNorth\CanforNorth.chk.
            folName = "Canfor" & camPusName
            fileName = "Canfor" & camPusName & ".chk"
            strPath = myFol & "\" & folName & "\" & fileName
            myfile = Dir(strPath)
            ' The subfolder is only created when the .chk file is not found.
            If myfile = "" Then
                Directory.CreateDirectory(myFol & "\" & folName & "\")
            End If
        End If

        Return strPath

    End Function
    ''' <summary>
    ''' Returns data\Temp2\Exports\&lt;campus&gt;\&lt;campus&gt;.chk, so "North" gives
    ''' Exports\North\North.chk; only Exports is created here, so the campus subfolder must exist
    ''' before the file is written.
    ''' </summary>
    Function getExpSaveFolder(ByVal camPusName As String) As String
        Dim myFol As String
        Dim folName As String
        Dim fileName As String
        Dim strPath As String
        Dim myfile As String

        myFol = gAppPath & "data\Temp2\Exports"

        If Dir(myFol, vbDirectory) = "" Then MkDir(myFol)

        folName = camPusName
        fileName = camPusName & ".chk"

        strPath = myFol & "\" & folName & "\" & fileName
        myfile = Dir(strPath)

        Return strPath

    End Function
#End Region
 
    ''' <summary>
    ''' Words locked in Database/Book array can be displayed
    ''' </summary>
    Public gWordsLocked As Boolean

    ''' <summary>
    ''' Indexes run from 0 to 500, so the array holds 501 flags, all False until set.
    ''' </summary>
    Public gcolorArray(500) As Boolean

    ''' <summary>
    ''' Holds Raavi Usage info
    ''' </summary>
    Public gLicNum As String

    ''' <summary>
    ''' Para info for RepFile -- list of paras typed with Raavi
    ''' </summary>
    Public gParaInfo As String
    ''' <summary>
    ''' Counts # of paras typed for a campus for Raavi Usage Log
    ''' </summary>
    Public gRaaviLogCount As Integer

    ''' <summary>
    ''' Count for chapter letters for update in database
    ''' </summary>
    Public gCountLetter As Integer

    ''' <summary>
    ''' Holds a space (" ") to be entered in text
    ''' </summary>
    Public gSpace As String

    ''' <summary>
    ''' Holds a Raavi character
    ''' </summary>
    Public gRaaviCharacter As String

    ''' <summary>
    ''' Holds an English character
    ''' </summary>
    Public gEngCharacter As String

    ''' <summary>
    ''' Holds letter words for "i"
    ''' </summary>
    Public giWords As String

    ''' <summary>
    ''' Holds letter type for "i"
    ''' </summary>
    Public giType As String

    ''' <summary>
    ''' Holds RTF formatted text to be saved in Database
    ''' </summary>
    Public gTextrtf As String

    ''' <summary>
    ''' Hold RTF formatted text for reversing Chapters in Chp 25
    ''' </summary>
    Public gNewChptrtf As String

    ''' <summary>
    ''' Holds Symbol Font Utility activation status (getToday(yyyyMMdd))
    ''' </summary>
    Public gSymUtilFilename As String

    ''' <summary>
    ''' Holds Cut/Choose/Copy file name
    ''' </summary>
    Public gCCFilename As String

    ''' <summary>
    ''' Screen name for Cut/Choose/Copy
    ''' </summary>
    Public gCCScreenName As String

    Public gCk25Listno As Integer

    ''' <summary>
    ''' Holds para number sent from Report
    ''' </summary>
    Public gReportParanum As Integer

    ''' <summary>
    ''' Holds number of words when length of Chinese Paragraph is checked
    ''' </summary>
    Public gWordCount As Integer


    Public gRepFont1 As Boolean

    ''' <summary>
    ''' Holds "Yes" if the font is active
    ''' </summary>
    Public gfontstatus As Boolean

    Public gnotExist As Boolean

    ''' <summary>
    ''' TRUE = Clicked in Parabox 50
    ''' </summary>
    Public gparabox50 As Boolean

    Public gCharNum As Integer

    ''' <summary>
    ''' Tracks which word Labels are filled
    ''' </summary>
    Public gEWlabel(0 To 200) As Integer

    ''' <summary>
    ''' Lists pages cashed when Para is locked and when used for Reading Assessment
    ''' </summary>
    Public gReadingPages As String


    ''' <summary>
    ''' Chapter 11 print tag
    ''' </summary>
    Public gcaseSensitiveCap As Boolean

    ''' <summary>
    ''' Holds list of words to prevent repeatition in writing
    ''' </summary>
    Public gWordList As String

    ''' <summary>
    ''' TRUE = para is exporting. FALSE= Not exportintg
    ''' </summary>
    Public gExporting As Boolean

    ''' <summary>
    ''' Holds Shift status for Background color change
    ''' </summary>
    Public gcheckShift As Boolean


    Public gReformatNeeded As Boolean

    ''' <summary>
    ''' TRUE when Cut/Choose/Copy window is activated
    ''' </summary>
    Public gCCActive As Boolean


    ''' <summary>
    ''' Holds search criterion to find data from M table for font master list
    ''' </summary>
    Public gWordSearchComma As String

    ''' <summary>
    ''' TRUE when Paragraph Billing has been performed.
    ''' </summary>
    Public gParaBilled As Boolean


    Public gSymDoubleclicklist As Boolean

    Public gAntSymbolnotclear As Boolean

    Public gSymbolnotclear As Boolean

    ''' <summary>
    ''' Valid when XET para is being typed to disable alternates
    ''' </summary>
    Public gXETCamp As Boolean
    ''' <summary>
    ''' TRUE when rod style must be saved
    ''' Used in RepFile()
    ''' </summary>
    Public gRodPara As Boolean
    ''' <summary>
    ''' TRUE when filter style must be saved
    ''' </summary>
    Public gFilterStyle As Boolean
    Public gAltTestNo As String
    Public gResultDisp As String
    Public gResultValue As String
    Public gResultStr As String
    Public gFilter As String
    Public gCTPara As Boolean
    Public gBestComp As Boolean
    Public gFeedback As Boolean
    Public gMainCampus As String
    Public gPublishType As String

    ''' <summary>
    ''' TRUE if AutoLock program is running
    ''' </summary>
    ''' <remarks>Used to ignore Office locking Procedures</remarks>
    Public gRunAuto As Boolean
    ''' <summary>
    ''' TRUE = UnLock Make Changes
    ''' </summary>
    Public gUnLock As Boolean
    ''' <summary>
    ''' TRUE = load audio
    ''' </summary>
    Public gLoadAudio As Boolean


    Public gCheckPara As String
    Public gCheckPart As String
    Public gh1 As Boolean
    ''' <summary>
    ''' TRUE= Chapter List Import is ON
    ''' </summary>
    Public gCListImported As Boolean

    Public gErrMsg As String

    Public gPracPnlActive As Boolean

End Module
