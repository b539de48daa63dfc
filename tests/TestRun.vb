Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit.Abstractions
Imports Xunit.Sdk

<Assembly: TestFramework("Hydra.Tests.TestRun", "Hydra.Tests")>

' xunit's own test framework, with the user's things taken before the first test and put back after
' the last one (HomeSnapshot), before the run reports its end and the test host unloads it.
Public Class TestRun
    Inherits XunitTestFramework

    Public Sub New(ByVal sink As IMessageSink)
        MyBase.New(sink)
    End Sub

    Protected Overrides Function CreateExecutor(ByVal assemblyName As Reflection.AssemblyName) As ITestFrameworkExecutor
        Return New Executor(assemblyName, SourceInformationProvider, DiagnosticMessageSink)
    End Function

    Private Class Executor
        Inherits XunitTestFrameworkExecutor

        Public Sub New(ByVal assemblyName As Reflection.AssemblyName, ByVal sources As ISourceInformationProvider, ByVal sink As IMessageSink)
            MyBase.New(assemblyName, sources, sink)
        End Sub

        Protected Overrides Async Sub RunTestCases(ByVal testCases As IEnumerable(Of IXunitTestCase), ByVal sink As IMessageSink, ByVal options As ITestFrameworkExecutionOptions)
            Using runner As New Runner(TestAssembly, testCases, DiagnosticMessageSink, sink, options)
                Await runner.RunAsync()
            End Using
        End Sub
    End Class

    Private Class Runner
        Inherits XunitTestAssemblyRunner

        Private ReadOnly home As New HomeSnapshot()

        Public Sub New(ByVal assembly As ITestAssembly, ByVal testCases As IEnumerable(Of IXunitTestCase), ByVal diagnostics As IMessageSink, ByVal sink As IMessageSink, ByVal options As ITestFrameworkExecutionOptions)
            MyBase.New(assembly, testCases, diagnostics, sink, options)
        End Sub

        Protected Overrides Function BeforeTestAssemblyFinishedAsync() As Threading.Tasks.Task
            home.Dispose()
            Return MyBase.BeforeTestAssemblyFinishedAsync()
        End Function
    End Class
End Class

' A test run leaves the user's Mono registry (all of HKCU: Software\Hydra, the IE keys the cleaner
' touches...) and the files the program and Mono's WinForms write outside the build folders as it
' found them: ~/.mono (the registry's files; mwf_config, the file dialogs' settings), ~/.recently-used
' (the file dialogs' list) and My.Settings' user.config (which Mono's settings provider keeps under
' LocalApplicationData, in a folder named for the company of System.dll when, as in the test host, there
' is no entry assembly). They are taken when the run starts and put back when it ends. The keys go
' through the registry API, so that Mono's cache of open keys agrees with the files.
Friend Class HomeSnapshot
    Implements IDisposable

    Private ReadOnly keys As New Dictionary(Of String, Dictionary(Of String, Tuple(Of Object, RegistryValueKind)))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly files As New Dictionary(Of String, Byte()) ' Nothing for a folder
    Private ReadOnly places As String()

    Public Sub New()
        Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Dim company = CType(Attribute.GetCustomAttribute(GetType(Uri).Assembly, GetType(Reflection.AssemblyCompanyAttribute)), Reflection.AssemblyCompanyAttribute)
        places = {Path.Combine(home, ".mono"), Path.Combine(home, ".recently-used"),
                  Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), company.Company)}
        For Each entry As String In places.SelectMany(AddressOf Entries)
            files(entry) = If(File.Exists(entry), File.ReadAllBytes(entry), Nothing)
        Next
        Take(Registry.CurrentUser, "")
    End Sub

    Private Sub Take(ByVal key As RegistryKey, ByVal name As String)
        keys(name) = key.GetValueNames().ToDictionary(Function(v) v, Function(v) Tuple.Create(key.GetValue(v, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames), key.GetValueKind(v)))
        For Each subName As String In key.GetSubKeyNames()
            Using subKey As RegistryKey = key.OpenSubKey(subName)
                Take(subKey, name & "\" & subName)
            End Using
        Next
    End Sub

    ' A file, or a folder with all below it, deepest first.
    Private Shared Function Entries(ByVal place As String) As IEnumerable(Of String)
        If File.Exists(place) Then Return {place}
        If Not Directory.Exists(place) Then Return {}
        Return Directory.GetFileSystemEntries(place, "*", SearchOption.AllDirectories).OrderByDescending(Function(p) p.Length).Concat({place})
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        DropAdded(Registry.CurrentUser, "")
        For Each taken In keys
            Dim key As RegistryKey = If(taken.Key = "", Registry.CurrentUser, Registry.CurrentUser.CreateSubKey(taken.Key.Substring(1)))
            For Each value As String In key.GetValueNames().Where(Function(v) Not taken.Value.ContainsKey(v))
                key.DeleteValue(value)
            Next
            For Each value In taken.Value
                key.SetValue(value.Key, value.Value.Item1, value.Value.Item2)
            Next
            If key IsNot Registry.CurrentUser Then key.Close() Else key.Flush()
        Next
        For Each entry As String In places.SelectMany(AddressOf Entries).Where(Function(e) Not files.ContainsKey(e))
            If File.Exists(entry) Then File.Delete(entry) Else Directory.Delete(entry)
        Next
        ' WinForms writes its settings back to ~/.mono/mwf_config when they are finalized, after the run.
        Dim config As Object = GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig").GetField("Instance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        If config IsNot Nothing Then GC.SuppressFinalize(config)
        For Each taken In files.OrderBy(Function(f) f.Key.Length)
            If taken.Value Is Nothing Then
                Directory.CreateDirectory(taken.Key)
            ElseIf Not File.Exists(taken.Key) OrElse Not taken.Value.SequenceEqual(File.ReadAllBytes(taken.Key)) Then
                File.WriteAllBytes(taken.Key, taken.Value)
            End If
        Next
    End Sub

    Private Sub DropAdded(ByVal key As RegistryKey, ByVal name As String)
        For Each subName As String In key.GetSubKeyNames()
            If keys.ContainsKey(name & "\" & subName) Then
                Using subKey As RegistryKey = key.OpenSubKey(subName, True)
                    DropAdded(subKey, name & "\" & subName)
                End Using
            Else
                key.DeleteSubKeyTree(subName)
            End If
        Next
    End Sub
End Class
