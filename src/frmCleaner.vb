' Clears per-user browsing and shell traces from a form. On load it shows the path of each target
' folder, and two timers keep the check boxes and start button in step with those paths and the
' user's choices. Folder clean-ups (cookies, history, recent items, Internet cache, temp) clear
' attributes, delete the files, then delete the whole folder recursively, ignoring errors.
' Registry clean-ups remove a subkey tree under the current user's Explorer or Internet Explorer
' key. The start button runs only the checked items, the full-clean button runs everything, and
' another button writes yes/no autocomplete settings.
Imports System.IO
Imports Microsoft.Win32
Imports System.Threading
Public Class frmCleaner

    ''' <summary>
    ''' Reads the Shell Folders key read-only and copies each folder path into its label only when
    ''' that folder exists, so a missing folder leaves the label for tmrde to mark. If the key
    ''' cannot be opened, the first GetValue call on Nothing throws, and the empty Catch skips every
    ''' remaining check, the temp folder one included.
    ''' </summary>
    Private Sub frmCleaner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Using AllUsersKey As RegistryKey = _
          Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", False)
            ' GetValue returns the default "" when the value name is absent, and
            ' Directory.Exists("") is False, so an absent entry leaves the label unchanged.
            If Directory.Exists(AllUsersKey.GetValue("Cookies", "")) Then
                Label2.Text = AllUsersKey.GetValue("Cookies", "")
            End If
            If Directory.Exists(AllUsersKey.GetValue("History", "")) Then
                Label3.Text = AllUsersKey.GetValue("History", "")
            End If
            If Directory.Exists(AllUsersKey.GetValue("Recent", "")) Then
                Label4.Text = AllUsersKey.GetValue("Recent", "")
            End If
            If Directory.Exists(AllUsersKey.GetValue("Cache", "")) Then
                Label5.Text = AllUsersKey.GetValue("Cache", "")
            End If
            End Using
            If Directory.Exists("C:\Documents and Settings\" & Environment.UserName & "\Local Settings\Temp") Then
                Label8.Text = "C:\Documents and Settings\" & Environment.UserName & "\Local Settings\Temp"
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' On Error Resume Next makes any failing step, such as a locked file, be skipped and the next
    ''' one run, so this sub never raises an error to its caller.
    ''' </summary>
    Public Sub DelCookies()
        'This sub will delete all the cookies on the users computer

        On Error Resume Next 'If an error is recived...resume
        Dim MyDir As DirectoryInfo 'Dimnesion directory info under var MyDir
        MyDir = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.Cookies)) 'Get the cookies folder?
        ' Creating a missing folder first means the attribute, listing and delete calls below act
        ' on an existing path.
        If MyDir.Exists = False Then MyDir.Create()
        File.SetAttributes(Environment.GetFolderPath(Environment.SpecialFolder.Cookies), FileAttributes.Normal)
        Dim Files As String() = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Cookies))
        Dim fs As String
        For Each fs In Files 'For each file fs in files
            If InStr(fs, ".txt", CompareMethod.Text) <> 0 Then
                File.SetAttributes(fs, FileAttributes.Normal)
                File.Delete(fs)
            End If
        Next fs
        ' The recursive delete removes files the .txt filter skipped and any subfolders; a file
        ' that is still locked makes it fail, and under Resume Next that failure passes silently.
        MyDir.Delete(True) 'Delete the cookies recursivly

    End Sub
    

    ''' <summary>
    ''' Applies the DelCookies pattern to the Recent folder, but deletes every file, with no name
    ''' filter, before removing the folder.
    ''' </summary>
    Public Sub Delrecent()
        'This sub will delete all the files users recently viewed and saved and stuff
        Dim MyDir As DirectoryInfo
        On Error Resume Next
        MyDir = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.Recent))
        If MyDir.Exists = False Then MyDir.Create()
        File.SetAttributes(Environment.GetFolderPath(Environment.SpecialFolder.Recent), FileAttributes.Normal)
        Dim Files As String() = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent))
        Dim fs As String
        For Each fs In Files
            File.SetAttributes(fs, FileAttributes.Normal)
            File.Delete(fs)
        Next fs
        MyDir.Delete(True)
    End Sub
    ''' <summary>
    ''' Applies the same pattern to the History folder; each file's attributes are replaced with
    ''' Temporary rather than Normal before deletion, which drops any ReadOnly flag.
    ''' </summary>
    Public Sub Delhistory()
        'This sub will delete the browsing history
        Dim MyDir As DirectoryInfo
        On Error Resume Next
        MyDir = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.History))
        If MyDir.Exists = False Then MyDir.Create()
        File.SetAttributes(Environment.GetFolderPath(Environment.SpecialFolder.History), FileAttributes.Normal)
        Dim Files As String() = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.History))
        Dim fs As String
        For Each fs In Files
            File.SetAttributes(fs, FileAttributes.Temporary)
            File.Delete(fs)
        Next fs
        MyDir.Delete(True)
    End Sub

    ''' <summary>
    ''' Applies the same pattern to the folder Windows reports as InternetCache.
    ''' </summary>
    Public Sub DelIECache()
        'This sub will delete the internet temp files
        Dim MyDir As DirectoryInfo
        On Error Resume Next
        MyDir = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))
        If MyDir.Exists = False Then MyDir.Create()
        File.SetAttributes(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache), FileAttributes.Normal)
        Dim Files As String() = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.InternetCache))
        Dim fs As String
        For Each fs In Files
            File.SetAttributes(fs, FileAttributes.Normal)
            File.Delete(fs)
        Next fs
        MyDir.Delete(True)
    End Sub

    ''' <summary>
    ''' Applies the same pattern to the fixed temp path also shown by frmCleaner_Load; GetFiles
    ''' lists only the top level, so files in subfolders are left to the final recursive Delete.
    ''' </summary>
    Public Sub Deltemp()
        'This sub will delete the temp files ussually located in windows temp dir
        Dim MyDir As DirectoryInfo
        On Error Resume Next
        MyDir = New DirectoryInfo("C:\Documents and Settings\" & Environment.UserName & "\Local Settings\Temp")
        If MyDir.Exists = False Then MyDir.Create()
        File.SetAttributes("C:\Documents and Settings\" & Environment.UserName & "\Local Settings\Temp", FileAttributes.Normal)
        Dim Files As String() = Directory.GetFiles("C:\Documents and Settings\" & Environment.UserName & "\Local Settings\Temp")
        Dim fs As String
        For Each fs In Files
            File.SetAttributes(fs, FileAttributes.Normal)
            File.Delete(fs)
            Files = Directory.GetFiles("C:\Documents and Settings\" & Environment.UserName & "\Local Settings\Temp")
        Next fs
        MyDir.Delete(True)
    End Sub

    ''' <summary>
    ''' Opens the Internet Explorer key writable; CreateSubKey first makes sure TypedURLs exists, so
    ''' DeleteSubKeyTree, which throws on a missing subkey, finds it. Any other failure, such as the
    ''' parent key being absent, is swallowed by the Catch.
    ''' </summary>
    Public Sub Deltypedurls()
        'This sub will delete the typed URLs key elements by deleting the key itself and creating it again
        Try
            Using AllUsersKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            AllUsersKey.CreateSubKey("TypedURLs")
            AllUsersKey.DeleteSubKeyTree("TypedURLs")
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the create-then-delete order of Deltypedurls on the RunMRU subkey of the Explorer key.
    ''' </summary>
    Public Sub DelRecfiles()
        'This sub will delete the recently view documents by deleting the key that contains the elements and creating it again

        Try
            Using AllUsersKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
            AllUsersKey.CreateSubKey("RunMRU")
            AllUsersKey.DeleteSubKeyTree("RunMRU")
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same order on the RecentDocs subkey, removing its nested subkeys with it.
    ''' </summary>
    Public Sub DelRecdocs()
        'This sub will delete the recend folders opended etc.
        Try
            Using AllUsersKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
            AllUsersKey.CreateSubKey("RecentDocs")
            AllUsersKey.DeleteSubKeyTree("RecentDocs")
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same order on ComDlg32, whose whole tree, nested subkeys included, is removed.
    ''' </summary>
    Public Sub DelComD()
        'This will delete the files you use in programs open/save dialog box
        Try
            Using AllUsersKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
            AllUsersKey.CreateSubKey("ComDlg32")
            AllUsersKey.DeleteSubKeyTree("ComDlg32")
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same order on the StreamMRU subkey.
    ''' </summary>
    Public Sub DelStMru()
        'This sub will delete the open/save dialog boxes
        Try
            Using AllUsersKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)
            AllUsersKey.CreateSubKey("StreamMRU")
            AllUsersKey.DeleteSubKeyTree("StreamMRU")
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each tick: the start button is enabled once any of CheckBox1 to CheckBox10 is not
    ''' Unchecked, so an Indeterminate box counts as selected, and it is disabled only when all ten
    ''' are unchecked.
    ''' </summary>
    Private Sub tmrsel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrsel.Tick
        If CheckBox1.CheckState = CheckState.Unchecked And CheckBox2.CheckState = CheckState.Unchecked And CheckBox3.CheckState = CheckState.Unchecked And CheckBox4.CheckState = CheckState.Unchecked And CheckBox5.CheckState = CheckState.Unchecked And CheckBox6.CheckState = CheckState.Unchecked And CheckBox7.CheckState = CheckState.Unchecked And CheckBox8.CheckState = CheckState.Unchecked And CheckBox9.CheckState = CheckState.Unchecked And CheckBox10.CheckState = CheckState.Unchecked Then
            btnStartCleaning.Enabled = False
        Else
            btnStartCleaning.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pairs each label with a box: Label2/CheckBox1 cookies, Label3/CheckBox2 history,
    ''' Label4/CheckBox3 recent, Label5/CheckBox4 cache, Label8/CheckBox5 temp. An empty label gets
    ''' the msgFolderDoesntExists text and its box is disabled. Since that text then stays, the box
    ''' remains disabled on later ticks.
    ''' </summary>
    Private Sub tmrde_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrde.Tick
        On Error Resume Next
        If Label2.Text = "" Then
            CheckBox1.Enabled = False
            Label2.Text = msgFolderDoesntExists.Text
        End If
        ' Tested after the first If, so a label just given the message text does not re-enable its
        ' box in the same tick.
        If Label2.Text <> msgFolderDoesntExists.Text Then
            CheckBox1.Enabled = True
        End If
        If Label3.Text = "" Then
            CheckBox2.Enabled = False
            Label3.Text = msgFolderDoesntExists.Text
        End If
        If Label3.Text <> msgFolderDoesntExists.Text Then
            CheckBox2.Enabled = True
        End If
        If Label4.Text = "" Then
            Label4.Text = msgFolderDoesntExists.Text
            CheckBox3.Enabled = False
        End If
        If Label4.Text <> msgFolderDoesntExists.Text Then
            CheckBox3.Enabled = True
        End If
        If Label5.Text = "" Then
            Label5.Text = msgFolderDoesntExists.Text
            CheckBox4.Enabled = False
        End If
        If Label5.Text <> msgFolderDoesntExists.Text Then
            CheckBox4.Enabled = True
        End If
        If Label8.Text = "" Then
            Label8.Text = msgFolderDoesntExists.Text
            CheckBox5.Enabled = False
        End If
        If Label8.Text <> msgFolderDoesntExists.Text Then
            CheckBox5.Enabled = True
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Closes every MDI child before asking for confirmation, then on Yes runs each checked item in
    ''' check box order, cookies first and StreamMRU last.
    ''' </summary>
    Private Sub btnStartCleaning_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCleaning.Click
        On Error Resume Next
        For Each child As Form In MdiChildren
            child.Close()
        Next
        Dim msg As MsgBoxResult
        msg = MsgBox(msgPerformCleanup.Text, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Hydra Browser")
        If msg = MsgBoxResult.Yes Then
            If CheckBox1.CheckState = CheckState.Checked Then
                'This will call the deletecookies sub
                Dim t1 As Thread
                ' Each thread is joined straight away, so the handler waits for it. The folder
                ' clean-ups therefore run one at a time, never in parallel, and the form stays
                ' busy until each one ends.
                t1 = New Thread(AddressOf DeleteCookies)
                t1.Start()
                t1.Join()
            End If
            If CheckBox2.CheckState = CheckState.Checked Then
                'This will call the deletehistory sub
                Dim t2 As Thread
                t2 = New Thread(AddressOf DeleteHistory)
                t2.Start()
                t2.Join()
            End If
            If CheckBox3.CheckState = CheckState.Checked Then
                'This will call the delrecent sub
                Delrecent()
            End If
            If CheckBox4.CheckState = CheckState.Checked Then
                'This will call the deletecache sub
                Dim t4 As Thread
                t4 = New Thread(AddressOf DeleteCache)
                t4.Start()
                t4.Join()
            End If
            If CheckBox5.CheckState = CheckState.Checked Then
                'This will call the deletetemp sub
                Dim t5 As Thread
                t5 = New Thread(AddressOf DeleteTemp)
                t5.Start()
                t5.Join()
            End If
            If CheckBox6.CheckState = CheckState.Checked Then
                'This will call the deletetypedurls sub
                Deltypedurls()
            End If
            If CheckBox7.CheckState = CheckState.Checked Then
                'This will call the deletedrecd file sub
                DelRecfiles()
            End If
            If CheckBox8.CheckState = CheckState.Checked Then
                'This will call the DeleteDocs sub
                DelRecdocs()
            End If
            If CheckBox9.CheckState = CheckState.Checked Then
                'This will call the deletecomdlg32 foldrs sub
                DelComD()
            End If
            If CheckBox10.CheckState = CheckState.Checked Then
                'This will cal the Stream MRU files sub
                DelStMru()
            End If
        End If
        If msg = MsgBoxResult.No Then
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Writes "yes" or "no" from CheckBox11 to CheckBox16. The first two go to Explorer's
    ''' AutoComplete key and the other four to Internet Explorer\Main. An Indeterminate box matches
    ''' neither test, so its value is left as it was.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        On Error Resume Next
        Dim key As RegistryKey
        Dim key2 As RegistryKey
        ' If either key is missing, OpenSubKey returns Nothing, and under On Error Resume Next
        ' every SetValue and Close on it is skipped without a message.
        key = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
        key2 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        If CheckBox11.CheckState = CheckState.Checked Then
            key.SetValue("Append Completion", "yes")
        End If
        If CheckBox11.CheckState = CheckState.Unchecked Then
            key.SetValue("Append Completion", "no")
        End If
        If CheckBox12.CheckState = CheckState.Checked Then
            key.SetValue("AutoSuggest", "yes")
        End If
        If CheckBox12.CheckState = CheckState.Unchecked Then
            key.SetValue("AutoSuggest", "no")
        End If
        If CheckBox13.CheckState = CheckState.Checked Then
            key2.SetValue("FormSuggest Passwords", "yes")
        End If
        If CheckBox13.CheckState = CheckState.Unchecked Then
            key2.SetValue("FormSuggest Passwords", "no")
        End If
        If CheckBox14.CheckState = CheckState.Checked Then
            key2.SetValue("FormSuggest PW Ask", "yes")
        End If
        If CheckBox14.CheckState = CheckState.Unchecked Then
            key2.SetValue("FormSuggest PW Ask", "no")
        End If
        If CheckBox15.CheckState = CheckState.Checked Then
            key2.SetValue("Use FormSuggest", "yes")
        End If
        If CheckBox15.CheckState = CheckState.Unchecked Then
            key2.SetValue("Use FormSuggest", "no")
        End If
        If CheckBox16.CheckState = CheckState.Checked Then
            key2.SetValue("Use Search Asst", "yes")
        End If
        If CheckBox16.CheckState = CheckState.Unchecked Then
            key2.SetValue("Use Search Asst", "no")
        End If
        key.Close()
        key2.Close()
    End Sub

    ''' <summary>
    ''' Opens the registry keys writable before asking, so they are closed at the end whether the
    ''' answer is Yes or No.
    ''' </summary>
    Private Sub btnFullClean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullClean.Click
        On Error Resume Next
        Dim AllUsersKey As RegistryKey = _
    Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", True)
        Dim key2 As RegistryKey
        key2 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
        Dim key3 As RegistryKey
        key3 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer", True)

        ' On Yes it runs FullClean on a worker thread that is joined at once. It then repeats the
        ' create-then-delete step of the five registry subs on the keys opened here, ignoring the
        ' check boxes.
        If DevComponents.DotNetBar.MessageBoxEx.Show(msgCleanerContinue.Text, "Hydra Browser", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            'This will call the FullClean sub
            Dim t1 As Thread 'Declares t1 as a thread
            t1 = New Thread(AddressOf FullClean)
            t1.Start() 'Procced
            t1.Join() 'Processed
            key2.CreateSubKey("TypedURLs")
            key2.DeleteSubKeyTree("TypedURLs")
            key3.CreateSubKey("RunMRU")
            key3.DeleteSubKeyTree("RunMRU")
            key3.CreateSubKey("RecentDocs")
            key3.DeleteSubKeyTree("RecentDocs")
            key3.CreateSubKey("ComDlg32")
            key3.DeleteSubKeyTree("ComDlg32")
            key3.CreateSubKey("StreamMRU")
            key3.DeleteSubKeyTree("StreamMRU")
        End If
        AllUsersKey.Close()
        key2.Close()
        key3.Close()

    End Sub

    ''' <summary>
    ''' Runs the five folder clean-ups in a fixed order: cookies, history, recent, Internet cache,
    ''' temp. Each one swallows its own errors, so a failure in one does not stop the next.
    ''' </summary>
    Friend Sub FullClean()
        DelCookies()
        Delhistory()
        Delrecent()
        DelIECache()
        Deltemp()
    End Sub

    ''' <summary>
    ''' These four wrappers are the entry points handed to each Thread in btnStartCleaning, and each
    ''' forwards to the matching Del sub without doing anything else.
    ''' </summary>
    Friend Sub DeleteCookies()
        DelCookies()
    End Sub

    Friend Sub DeleteHistory()
        Delhistory()
    End Sub

    Friend Sub DeleteCache()
        DelIECache()
    End Sub

    Friend Sub DeleteTemp()
        Deltemp()
    End Sub

End Class
