Imports System.Reflection
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's windows for the tests on one STA thread with its own message loop, and
''' starts Form1 on a log as the program starts it.
''' </summary>
Friend NotInheritable Class Program

    Private Shared ReadOnly invoker As Control = StartUiThread()

    Private Shared Function StartUiThread() As Control
        Dim ready As New Threading.ManualResetEventSlim()
        Dim result As Control = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               result = New Control()
                                               result.CreateControl()
                                               ready.Set()
                                               Application.Run()
                                           End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.Wait()
        Return result
    End Function

    ''' <summary>
    ''' Runs a test's body on the UI thread and throws its failure on the test's own thread.
    ''' </summary>
    Public Shared Sub Run(body As Action)
        Dim failure As Exception = Nothing
        invoker.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 body()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                         End Sub))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' The program's own window instances (My.Forms).
    ''' </summary>
    Public Shared ReadOnly Property Forms As SummaryV2.My.MyProject.MyForms
        Get
            Return SummaryV2.My.MyProject.Forms
        End Get
    End Property

    Public Shared ReadOnly Property ThisYear As String = Date.UtcNow.Year.ToString()
    Public Shared ReadOnly Property LastYear As String = (Date.UtcNow.Year - 1).ToString()

    ''' <summary>A fresh folder of the tests' own, so the Open dialog lists only their logs.</summary>
    Private Shared ReadOnly LogFolder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "SummaryV2.Tests." & Guid.NewGuid().ToString("N"))).FullName

    ''' <summary>
    ''' Writes a test log into the tests' own folder with {THIS} and {LAST} made this year and the
    ''' year before, and returns its path.
    ''' </summary>
    Public Shared Function WriteLog(name As String) As String
        Dim source = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Program).Assembly.Location), name)
        Dim target = IO.Path.Combine(LogFolder, name)
        IO.File.WriteAllText(target, IO.File.ReadAllText(source).Replace("{THIS}", ThisYear).Replace("{LAST}", LastYear))
        Return target
    End Function

    ''' <summary>
    ''' Disposes the windows of the test before, gives the settings their defaults (a first run)
    ''' with the log (test.adi unless named) kept as the dialog keeps it, unless keepSettings, then
    ''' shows Form1 and pumps messages until Timer1 has read the log.
    ''' </summary>
    Public Shared Function Start(Optional keepSettings As Boolean = False, Optional log As String = "test.adi") As SummaryV2.Form1
        For Each p In GetType(SummaryV2.My.MyProject.MyForms).GetProperties().Where(Function(x) GetType(Form).IsAssignableFrom(x.PropertyType))
            p.SetValue(Forms, Nothing)
        Next
        If Not keepSettings Then
            SummaryV2.My.MySettings.Default.Reset()
            SummaryV2.My.MySettings.Default.FileName = WriteLog(log)
            SummaryV2.My.MySettings.Default.FileTitle = log
        End If
        Return ShowMain()
    End Function

    ''' <summary>
    ''' Shows Form1 and pumps messages until Timer1 has read the log.
    ''' </summary>
    Public Shared Function ShowMain() As SummaryV2.Form1
        Dim form = Forms.Form1
        form.Show()
        Dim until = Date.Now.AddSeconds(20)
        Do While form.Timer1.Enabled AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return form
    End Function

    ''' <summary>
    ''' Clicks a menu item that opens a modal window, closes that window and returns the text held
    ''' in its string fields (a message box keeps its message there).
    ''' </summary>
    Public Shared Function CloseModal(item As ToolStripItem) As String
        Dim text = ""
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each modal In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                           timer.Stop()
                                           text = String.Join(vbLf, modal.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                               Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) f.GetValue(modal)))
                                           modal.Close()
                                       Next
                                   End Sub
            timer.Start()
            item.PerformClick()
        End Using
        Return text
    End Function

    ''' <summary>
    ''' The rows readADIF added to Form1's DT.
    ''' </summary>
    Public Shared Function LogTable(form As SummaryV2.Form1) As DataTable
        Return GetType(SummaryV2.Form1).GetField("DT", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function

    ''' <summary>
    ''' The Y values of one chart series, point by point.
    ''' </summary>
    Public Shared Function Values(series As DataVisualization.Charting.Series) As Double()
        Return series.Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    ''' <summary>
    ''' The values of one grid row from column 1 on.
    ''' </summary>
    Public Shared Function Cells(grid As DataGridView, row As Integer) As Integer()
        Return Enumerable.Range(1, grid.ColumnCount - 1).Select(Function(c) CInt(grid.Rows(row).Cells(c).Value)).ToArray()
    End Function

End Class
