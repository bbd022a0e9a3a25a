Option Strict Off
Option Explicit On

Module General_Module
    'Declare a set of public variables to be used
    Public StopTheTimer As Boolean
    Public IsMin As Boolean
    Public Prev_hIcon As Long

    'Used in preview
    Public ScreenWidth, ScreenHeight As Long
    Public Paper_Path As String
    Public Find_Letter As String
    Public ImageWidth, ImageHeight, ImageRes As Int32
    Public MyCancelEvents As Boolean
    Public SpecialSEQ As Integer
    Public AllMissing As Boolean
    Public PercFlag As String

    ''' <summary>
    ''' Commits pending edits to the dataset, then writes the paperdata and sets tables back to the
    ''' database.
    ''' </summary>
    Public Sub SaveWallPapers()
        Form1.Cursor = Cursors.WaitCursor
        ' Validate and EndEdit must run before Update, or edits still held in a bound control or
        ' binding source are not written.
        Form1.Validate()
        Form1.PaperdataBindingSource.EndEdit()

        Form1.PaperdataTableAdapter.Update(Form1.WallpaperDataSet.Tables("paperdata"))
        Form1.SetsBindingSource.EndEdit()
        Form1.SetsTableAdapter.Update(Form1.WallpaperDataSet.Tables("sets"))
        Form1.Cursor = Cursors.Default

    End Sub

    Public Sub Props()
        ' Nothing and an empty string both end here, before the file system object is created, and
        ' so does "useblank", which stands for the blank picture and names no file.
        If Paper_Path = Nothing Or Paper_Path = "useblank" Then Exit Sub
        ' Late-bound COM object; its member calls need Option Strict Off.
        Dim fs As Object = CreateObject("Scripting.FileSystemObject")
        Dim fl As Object = fs.GetFile(Paper_Path)
        Dim str As String

        'Begin the string
        str = "Image:          " & vbTab & fl.Path & vbCrLf

        'Get the Created Data Values
        str = str & "Created:        " & vbTab & fl.DateCreated & vbCrLf
        str = str & "Last Accessed:  " & vbTab & fl.DateLastAccessed & vbCrLf
        str = str & "Last Modified:  " & vbTab & fl.DateLastModified & vbCrLf
        ' Size is shown in KB, e.g. 1,048,576 bytes shows "1,024 KB".
        str = str & "File Size:      " & vbTab & Format(fl.Size / 1024, "#,###") & " KB" & vbCrLf

        'Get the Attributes
        Dim strAttri As String = ""
        ' Values are bit sums: 1 read-only, 2 hidden, 32 archive. Any other combination, such as
        ' one with the system bit, leaves the text empty.
        If fl.Attributes = 0 Then strAttri = "Normal, No attributes are set."
        If fl.Attributes = 1 Then strAttri = "Read-only, attribute is read/write."
        If fl.Attributes = 2 Then strAttri = "Hidden, attribute is read/write."
        If fl.Attributes = 32 Then strAttri = "Archive, attribute is read/write."
        If fl.Attributes = 33 Then strAttri = "Read-only & Archive, attribute is read/write."
        If fl.Attributes = 34 Then strAttri = "Hidden & Archive, attribute is read/write."
        If fl.Attributes = 35 Then strAttri = "Read-only, Hidden & Archive, attribute is read/write."

        str = str & "Attributes:     " & vbTab & strAttri & vbCrLf

        'Clear out the objects
        fs = Nothing : fl = Nothing

        'Get the image properies
        str = str & "Dimesions       " & vbTab & "width " & ImageWidth & " x " & ImageHeight & " height" & vbCrLf
        ' Dimensions and resolution come from the module variables, not from this file.
        str = str & "Resolution:     " & vbTab & ImageRes & "dpi"

        'show the results
        MsgBox(str, MsgBoxStyle.Question, "Image Properties")
    End Sub

End Module
