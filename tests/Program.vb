<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's main form as My.Application does, on a database and a pictures folder
''' that each test makes for itself, and answers the dialogs the program shows.
''' </summary>
Friend Module Program
    Public Folder As String
    ''' <summary>What each dialog said, title first.</summary>
    Public Seen As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Answerer As Timer
    Private Showing As Form

    ''' <summary>
    ''' A new database and folder, settings at their defaults, and no form left from an earlier
    ''' test.
    ''' </summary>
    Public Sub NewInstall()
        WallPaper.My.MyProject.Forms.Form1 = Nothing
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            f.Dispose()
        Next
        Folder = Path.Combine(Path.GetTempPath(), "wptest-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        File.Copy(Path.Combine(AppContext.BaseDirectory, "wallpaper.db"), Path.Combine(Folder, "wallpaper.db"))
        AppDomain.CurrentDomain.SetData("DataDirectory", Folder)
        ' Each user setting back to its default (Mono's Reset leaves the saved values).
        Dim settings As WallPaper.My.MySettings = WallPaper.My.MySettings.Default
        For Each p As Configuration.SettingsProperty In settings.Properties
            If p.Attributes.ContainsKey(GetType(Configuration.UserScopedSettingAttribute)) Then
                settings(p.Name) = ComponentModel.TypeDescriptor.GetConverter(p.PropertyType).ConvertFromInvariantString(CStr(p.DefaultValue))
            End If
        Next
        settings.Save()
        General_Module.IsMin = False : General_Module.AllMissing = False : General_Module.MyCancelEvents = False
        Seen.Clear() : Answers.Clear()
        If Answerer Is Nothing Then
            Answerer = New Timer With {.Interval = 30}
            Answerer.Start()
        End If
    End Sub

    ''' <summary>Shows the main form and lets it load and paint.</summary>
    Public Function Start() As Form1
        Dim main As Form1 = WallPaper.My.MyProject.Forms.Form1
        main.Show()
        main.Refresh()
        Pump()
        Return main
    End Function

    ''' <summary>Closes the main form, as the program ends, and starts it again.</summary>
    Public Function Restart() As Form1
        WallPaper.My.MyProject.Forms.Form1.Close()
        WallPaper.My.MyProject.Forms.Form1 = Nothing
        Return Start()
    End Function

    ''' <summary>Raises a control's or the tray icon's event as Windows Forms does, through its On… method.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
        Pump()
    End Sub

    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    Private Declare Function open Lib "libc" (ByVal file As String, ByVal flags As Integer, ByVal mode As Integer) As Integer
    Private Declare Function close Lib "libc" (ByVal fd As Integer) As Integer

    ''' <summary>What the user32 stand-in was asked while the action ran: it writes to standard output.</summary>
    Public Function DesktopRequests(ByVal action As Action) As String
        Dim file As String = Path.Combine(Folder, "desktop.txt")
        Dim saved As Integer = dup(1)
        Dim fd As Integer = open(file, &H241, &O644) ' write only, created, truncated
        dup2(fd, 1) : close(fd)
        Try
            action()
        Finally
            dup2(saved, 1) : close(saved)
        End Try
        Return IO.File.ReadAllText(file)
    End Function

    ''' <summary>Runs the action once, in the program's own message loop, when ready says so.</summary>
    Public Sub Once(ByVal ready As Func(Of Boolean), ByVal act As Action)
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick, Sub()
                                   If Not ready() Then Exit Sub
                                   watch.Stop()
                                   act()
                               End Sub
        watch.Start()
    End Sub

    Public Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
    End Sub

    Public Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Folder, "wallpaper.db"))
            con.Open()
            Using cmd As New SqliteCommand(text, con)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Function Count(ByVal table As String) As Long
        Return Sql("SELECT COUNT(*) FROM " & table)
    End Function

    ''' <summary>Makes a picture of the given width and height; the extension picks its format.</summary>
    Public Function Picture(ByVal name As String, ByVal width As Integer, ByVal height As Integer) As String
        Dim file As String = Path.Combine(Folder, name)
        Using bmp As New Bitmap(width, height)
            Dim format As Imaging.ImageFormat = Imaging.ImageFormat.Png
            If name.EndsWith(".jpg") Then format = Imaging.ImageFormat.Jpeg
            If name.EndsWith(".bmp") Then format = Imaging.ImageFormat.Bmp
            bmp.Save(file, format)
        End Using
        Return file
    End Function

    Public Function AddSet(ByVal name As String, ByVal number As Integer, ByVal isDefault As Boolean) As Long
        Return Sql("INSERT INTO sets (setname, setnumber, setdefault) VALUES (?, ?, ?); SELECT last_insert_rowid()", name, number, isDefault)
    End Function

    ''' <summary>Makes the picture and its row in the given set; returns its seq.</summary>
    Public Function AddPaper(ByVal name As String, ByVal width As Integer, ByVal setnumber As Integer, Optional ByVal randomsort As Integer = 0) As Long
        Dim file As String = Picture(name, width, 100)
        Return Sql("INSERT INTO paperdata (wallpapername, wallpaperpath, filedate, filesize, randomsort, setnumber) VALUES (?, ?, ?, ?, ?, ?); SELECT last_insert_rowid()",
                   name, Folder, IO.File.GetLastWriteTime(file), New FileInfo(file).Length \ 1024, randomsort, setnumber)
    End Function

    ''' <summary>
    ''' Queues answers for the next dialogs, one each: a button's text ("OK", "Cancel", "Keep
    ''' files"), or "text|button" to type the text into the dialog's box first.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray replies() As String)
        For Each r As String In replies
            Answers.Enqueue(r)
        Next
    End Sub

    Private Sub Answerer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Answerer.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form))
            If f.Modal AndAlso f.Visible AndAlso Answers.Count > 0 Then
                ' A dialog is answered on the tick after the one that first finds it shown.
                If f IsNot Showing Then
                    Showing = f
                    Exit For
                End If
                Seen.Add(f.Text & ": " & String.Join(" ", Texts(f)))
                ' A message box draws its text itself, so the text is read from its fields.
                For Each field As Reflection.FieldInfo In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    If field.FieldType Is GetType(String) Then Seen(Seen.Count - 1) &= " " & field.GetValue(f)
                Next
                Dim reply() As String = Answers.Dequeue().Split("|"c)
                If reply.Length = 2 Then
                    Dim box As Control = Find(f, Function(c) TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                    box.Text = reply(0)
                End If
                Dim button As Button = Find(f, Function(c) TypeOf c Is Button AndAlso c.Text.Replace("&", "") = reply(reply.Length - 1))
                ' Clicked after this tick returns, so that a dialog the click opens is answered too.
                button.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
                Showing = Nothing
                Exit For
            End If
        Next
    End Sub

    Private Function Texts(ByVal parent As Control) As List(Of String)
        Dim all As New List(Of String)
        For Each c As Control In parent.Controls
            If c.Text <> "" Then all.Add(c.Text)
            all.AddRange(Texts(c))
        Next
        Return all
    End Function

    Private Function Find(ByVal parent As Control, ByVal fits As Func(Of Control, Boolean)) As Control
        For Each c As Control In parent.Controls
            If fits(c) Then Return c
            Dim inner As Control = Find(c, fits)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function
End Module
