' Test helpers shared by the test projects of 005 and 006: the gateway stand-in's process, and a
' driver that works frmMain as a user does and answers its message boxes.
Imports System.Configuration
Imports System.Diagnostics
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The test assembly is an exe with an empty Main so that it can be made the test domain's entry
''' assembly (see GatewayProcess).
''' </summary>
Public Module Program
    Public Sub Main()
    End Sub
End Module

''' <summary>
''' Runs the gateway stand-in in its own process, with its own App.config, for the tests of one
''' project, and stops it after them.
''' </summary>
Public Class GatewayProcess
    Implements IDisposable

    Private running As Process

    Public Sub New()
        ' Under Mono the service clients' My.Settings are read from the config of the entry
        ' assembly, and the test domain has none: running this assembly's Main once makes it the
        ' entry, so that its config, the program's App.config, serves them too.
        If Assembly.GetEntryAssembly() Is Nothing Then AppDomain.CurrentDomain.ExecuteAssembly(GetType(Program).Assembly.Location)
        Start()
    End Sub

    Public Sub Start()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TransGateway.exe")
        running = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' It prints one line once it listens, and none when it can't.
        If running.StandardOutput.ReadLine() Is Nothing Then Throw New InvalidOperationException("The gateway stand-in did not start")
    End Sub

    Public Sub [Stop]()
        running.Kill()
        running.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub
End Class

<CollectionDefinition("Gateway")>
Public Class GatewayCollection
    Implements ICollectionFixture(Of GatewayProcess)
End Class

''' <summary>
''' frmMain, shown, with a timer on the test thread that closes each message box the window opens
''' (it ticks inside the box's modal loop) and keeps what the box said.
''' </summary>
Public Class Window
    Implements IDisposable

    Public ReadOnly Form As frmMain
    Public ReadOnly Messages As New List(Of String)
    Private WithEvents closer As New Timer With {.Interval = 50}
    Private acceptDialog As Boolean
    Private ReadOnly whenShown As Action(Of frmMain, List(Of String))

    Public Sub New()
        closer.Start()
        Form = New frmMain()
        Form.Show()
    End Sub

    Private Sub New(shown As Action(Of frmMain, List(Of String)))
        whenShown = shown
        closer.Start()
    End Sub

    ''' <summary>
    ''' Runs the program's Main, as its start command does. Once the main window shows, shown gets
    ''' it with what the message boxes said so far, then the window is closed, which ends Main.
    ''' Returns what the message boxes said.
    ''' </summary>
    Public Shared Function RunMain(shown As Action(Of frmMain, List(Of String))) As List(Of String)
        Using w As New Window(shown)
            frmMain.Main()
            Return w.Messages
        End Using
    End Function

    ''' <summary>Selects the main tab and the sub-tab, then presses Execute.</summary>
    Public Sub Execute(mainTab As TabPage, subTab As TabPage)
        Messages.Clear()
        Form.tabMainMenu.SelectedTab = mainTab
        CType(subTab.Parent, TabControl).SelectedTab = subTab
        Form.btnExecute.PerformClick()
    End Sub

    ''' <summary>Posts one transaction from the Post XML tab and returns its gateway ID.</summary>
    Public Function Post(site As Integer, transtype As String, amount As String, Optional card As String = "4111111111111111") As Integer
        Form.txt_Trans_PostXML_SiteID.Text = site.ToString()
        Form.txt_Trans_PostXML_XMLData.Text = "<request><transtype>" & transtype & "</transtype><amount>" & amount & "</amount><cardnumber>" & card & "</cardnumber></request>"
        Execute(Form.tabTransact, Form.tabTransact_PostXML)
        Assert.Equal("Success", Form.txt_Response_Response.Text)
        Return CInt(Grid().Rows(0)("gatewayid"))
    End Function

    ''' <summary>The named cells of a row, as text.</summary>
    Public Shared Function Cells(row As DataRow, ParamArray names() As String) As String()
        Return names.Select(Function(name) CStr(row(name))).ToArray()
    End Function

    ''' <summary>Closes the site's open batch from the Close Batch tab.</summary>
    Public Sub CloseBatch(site As Integer)
        Form.txt_Trans_CloseBatch_SiteID.Text = site.ToString()
        Form.txt_Trans_CloseBatch_BatchNum.Text = ""
        Execute(Form.tabTransact, Form.tabTransact_CloseBatch)
        Assert.Equal("Success", Form.txt_Response_Response.Text)
    End Sub

    ''' <summary>Fills a tab's user and password boxes with the account from App.config.</summary>
    Public Shared Sub SignIn(userBox As TextBox, passwordBox As TextBox)
        userBox.Text = Account
        passwordBox.Text = Password
    End Sub

    Public Shared ReadOnly Property Account As String = ConfigurationManager.AppSettings("ClientID")
    Public Shared ReadOnly Property Password As String = ConfigurationManager.AppSettings("Password")
    Public Shared ReadOnly Property Today As String = Date.Today.ToString("M/d/yyyy", CultureInfo.InvariantCulture)

    ''' <summary>Clicks a control as the mouse does, which raises its Click event.</summary>
    Public Shared Sub Click(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>The table the grid shows, or Nothing when it shows none.</summary>
    Public Function Grid() As DataTable
        Dim shown As DataSet = TryCast(Form.dgShowResults.DataSource, DataSet)
        If shown Is Nothing Then Return Nothing
        Return shown.Tables(Form.dgShowResults.DataMember)
    End Function

    ''' <summary>Presses a button that opens a file dialog, and accepts it from the timer.</summary>
    Public Sub AcceptFileDialog(opener As Button)
        acceptDialog = True
        opener.PerformClick()
        acceptDialog = False
    End Sub

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(open)))
                open.Close()
            ElseIf acceptDialog AndAlso open IsNot Form Then
                open.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            ElseIf whenShown IsNot Nothing AndAlso TypeOf open Is frmMain AndAlso open.Visible Then
                whenShown(CType(open, frmMain), Messages)
                open.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closer.Stop()
        Form?.Dispose()
    End Sub
End Class
