Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Starts Form1 as My.Application does, on the log path the last run saved, and drives it as a
''' user would: pumps its message loop, answers the message boxes and file dialogs it opens, and
''' raises the events that only the mouse raises. Every window is closed when the test ends.
''' </summary>
Public MustInherit Class Form1Driver
    Implements IDisposable

    Protected Form As Form1
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Protected ReadOnly Messages As New List(Of String)
    Private WithEvents DialogTimer As System.Windows.Forms.Timer

    Friend Shared ReadOnly Property Settings As Global.SummaryThisYear.My.MySettings
        Get
            Return Global.SummaryThisYear.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The default instances Form1 opens its other windows through.</summary>
    Friend Shared ReadOnly Property Forms As Global.SummaryThisYear.My.MyProject.MyForms
        Get
            Return Global.SummaryThisYear.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Saves savedLog as the log of the last run, in the white theme, and starts.</summary>
    Protected Sub Start(savedLog As String, Optional pickedInDialog As String = "")
        Settings.FileADIF = savedLog
        Settings.FileTitle = Path.GetFileName(savedLog)
        Settings.GrayBackcolor = False
        Restart(pickedInDialog)
    End Sub

    ''' <summary>Starts a new main window on the settings as they are, and waits for Timer1's reading.</summary>
    Protected Sub Restart(Optional pickedInDialog As String = "")
        If DialogTimer Is Nothing Then
            DialogTimer = New System.Windows.Forms.Timer With {.Interval = 50}
            DialogTimer.Start()
        End If
        Form = New Form1()
        Form.OpenFileDialog1.FileName = pickedInDialog
        Form.Show()
        WaitFor(Function() Not Form.Timer1.Enabled)
    End Sub

    Protected Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(20)
        Do Until condition()
            If DateTime.Now > deadline Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' Runs inside the modal loops too: notes and closes a message box, accepts a file dialog's file.
    Private Sub AnswerDialogs() Handles DialogTimer.Tick
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            Select Case open.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                    open.Close()
                Case "DialogForm"
                    open.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
            End Select
        Next
    End Sub

    ''' <summary>Raises a control's event through its protected On... method.</summary>
    Protected Shared Sub Raise(target As Control, onMethod As String, args As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {args})
    End Sub

    ''' <summary>The tooltip the chart's GetToolTipText handler gives over one point of a series.</summary>
    Protected Shared Function ToolTipOver(chart As Chart, seriesName As String, label As String) As String
        Dim hovered = chart.Series(seriesName)
        Dim index = hovered.Points.ToList().FindIndex(Function(p) p.AxisLabel = label)
        Dim args As New ToolTipEventArgs(New HitTestResult(ChartElementType.DataPoint, index, hovered))
        Dim handlers = CType(GetType(Chart).GetField("GetToolTipTextEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(chart), [Delegate])
        handlers?.DynamicInvoke(chart, args)
        Return args.Text
    End Function

    Protected Shared Function Values(chart As Chart, seriesName As String) As Double()
        Return chart.Series(seriesName).Points.Select(Function(p) p.YValues(0)).ToArray()
    End Function

    Protected Shared Function Labels(chart As Chart) As String()
        Return chart.Series(0).Points.Select(Function(p) p.AxisLabel).ToArray()
    End Function

    ''' <summary>The cells of a grid row from column first on, as text.</summary>
    Protected Shared Function Cells(row As DataGridViewRow, Optional first As Integer = 0) As String()
        Return row.Cells.Cast(Of DataGridViewCell)().Skip(first).Select(Function(c) CStr(c.Value)).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        Forms.Form9.Close()
        DialogTimer?.Dispose()
        Application.DoEvents()
    End Sub

End Class
