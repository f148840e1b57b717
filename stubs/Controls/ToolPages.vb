' Stand-in for the outside controls library (Renriren.Controls): the tool pages the library supplies
' (start page, stabilise and progress pages that run the zero or calibration process, the analogue
' output adjust page, the jog page for trims, and the completion pages).
Imports System.ComponentModel
Imports Renriren.Device

Namespace Renriren.Controls

    Partial Public Class ToolPage

        ''' <summary>Lays out a library page: the text for key, then ctrls, top to bottom; returns the text's label.</summary>
        Friend Function NewLayout(key As String, ParamArray ctrls As Control()) As Label
            Dim flp As New System.Windows.Forms.FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(10), .WrapContents = False}
            Dim lbl As New Label With {.Name = "lblInfo", .AutoSize = True, .MaximumSize = New Size(700, 0), .Margin = New Padding(3, 3, 3, 12)}
            lbl.Identifier = key
            flp.Controls.Add(lbl)
            flp.Controls.AddRange(ctrls)
            Controls.Add(flp)
            Return lbl
        End Function

        Friend Shared Function NewButton(name As String, identifier As String) As Button
            Dim b As New Button With {.Name = name, .AutoSize = True, .MinimumSize = New Size(120, 28)}
            b.Identifier = identifier
            Return b
        End Function

    End Class

    ''' <summary>A tool's first page: what the tool is, and Start.</summary>
    Public Class ToolStart
        Inherits ToolPage

        Public ReadOnly btnStart As Button = NewButton("btnStart", "Start")

        Public Sub New(key As String)
            NewLayout(key, btnStart)
            AddHandler btnStart.Click, Sub() OnNextPage()
        End Sub

    End Class

    ''' <summary>Waits while the tool's process is in one state, showing its progress, then moves on.</summary>
    Public Class ToolPageProg
        Inherits ToolPage

        Private ReadOnly waitState As UShort, start As Boolean
        Protected ReadOnly prgStatus As New ProgressBar With {.Name = "prgStatus", .Width = 400, .Height = 20}
        Private WithEvents bgwPoll As New BackgroundWorker With {.WorkerReportsProgress = True}

        ''' <summary>The perform step: waits while the process performs (state 2).</summary>
        Public Sub New(key As String)
            Me.New(key, 2, False)
        End Sub

        Friend Sub New(key As String, waitState As UShort, start As Boolean)
            Me.waitState = waitState
            Me.start = start
            NewLayout(key, prgStatus)
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            prgStatus.Value = 0
            If Not bgwPoll.IsBusy Then bgwPoll.RunWorkerAsync(Container.Device)
        End Sub

        Private Sub bgwPoll_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwPoll.DoWork
            Dim dev As Renriren.Device.Device = DirectCast(e.Argument, Renriren.Device.Device)
            e.Result = Not start OrElse dev.SetProcessState(Container.Type, 1)
            If Not CBool(e.Result) Then Return
            Do
                Dim state As UShort = dev.GetProcessState(Container.Type)
                bgwPoll.ReportProgress(dev.StateTimeout)
                If state <> waitState Then Exit Do
                Threading.Thread.Sleep(250)
            Loop
        End Sub

        Private Sub bgwPoll_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwPoll.ProgressChanged
            prgStatus.Value = e.ProgressPercentage
        End Sub

        Private Sub bgwPoll_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwPoll.RunWorkerCompleted
            If e.Error Is Nothing AndAlso CBool(e.Result) Then
                OnNextPage()
            Else
                AppGlobals.RenrirenMessageBox(AppGlobals.ActiveLanguage.LoadString("CalFailedStart"))
                OnCancel()
            End If
        End Sub

    End Class

    ''' <summary>Starts the tool's process, then waits while the reading stabilises (state 1).</summary>
    Public Class ToolPageStabilise
        Inherits ToolPageProg

        Public Sub New()
            MyBase.New("Stabilising", 1, True)
        End Sub

    End Class

    ''' <summary>An analogue output adjust step: the current measured at the output is entered and sent.</summary>
    Public Class ToolPageNud
        Inherits ToolPage

        Private ReadOnly nudValue As New NumericUpDown With {.Name = "nudValue", .DecimalPlaces = 2, .Minimum = 0, .Maximum = 24, .Increment = 0.01D}
        Private ReadOnly btnNext As Button = NewButton("btnNext", "Next")
        Private ReadOnly btnCancel As Button = NewButton("btnCancel", "Cancel")

        Public Sub New(key As String)
            NewLayout(key, nudValue, btnNext, btnCancel)
            AddHandler btnNext.Click, AddressOf btnNext_Click
            AddHandler btnCancel.Click, AddressOf btnCancel_Click
        End Sub

        ''' <summary>Starts from what the unit reads back at its output.</summary>
        Public Overrides Sub Init()
            MyBase.Init()
            Dim ops As OperationalData = Container.Device.Operational
            ops.ReadFromDevice()
            nudValue.Value = CDec(Math.Max(0, Math.Min(24, ops.AnalogueOutputFeedback)))
        End Sub

        Private Sub btnNext_Click(sender As Object, e As EventArgs)
            If Container.Device.SetProcessValue(Container.Type, CSng(nudValue.Value)) Then
                OnNextPage()
            Else
                AppGlobals.RenrirenMessageBox(AppGlobals.ActiveLanguage.LoadString("Error"))
            End If
        End Sub

        Private Sub btnCancel_Click(sender As Object, e As EventArgs)
            Container.Device.SetProcessState(Container.Type, 0)
            OnCancel()
        End Sub

    End Class

    ''' <summary>Nudges the tool's setting (zero trim or span) up or down a step, showing the reading.</summary>
    Public Class ToolPageJog
        Inherits ToolPage

        Private ReadOnly lblReading As New System.Windows.Forms.Label With {.Name = "lblReading", .AutoSize = True, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 14)}
        Private ReadOnly btnUp As Button = NewButton("btnUp", "JogUp")
        Private ReadOnly btnDown As Button = NewButton("btnDown", "JogDown")
        Private ReadOnly btnExit As Button = NewButton("btnExit", "Finish")

        Public Sub New(key As String)
            NewLayout(key, lblReading, btnUp, btnDown, btnExit)
            AddHandler btnUp.Click, Sub() Jog(1)
            AddHandler btnDown.Click, Sub() Jog(-1)
            AddHandler btnExit.Click, Sub() OnCancel()
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            ShowReading()
        End Sub

        Private Sub Jog(steps As Integer)
            If Not Container.Device.SetProcessValue(Container.Type, steps) Then AppGlobals.RenrirenMessageBox(AppGlobals.ActiveLanguage.LoadString("Error"))
            ShowReading()
        End Sub

        Private Sub ShowReading()
            Dim dev As Renriren.Device.Device = Container.Device
            lblReading.Text = If(dev.Operational.ReadFromDevice(), dev.Operational.Value.ToString("F") & " " & dev.Unit, "-")
        End Sub

    End Class

    ''' <summary>The last page of a tool: its closing text and Finish, which ends the process.</summary>
    Public Class ToolPageComplete
        Inherits ToolPage

        Private ReadOnly btnFinish As Button = NewButton("btnFinish", "Finish")

        Public Sub New(key As String)
            NewLayout(key, btnFinish)
            AddHandler btnFinish.Click, Sub()
                                            Container.Device.SetProcessState(Container.Type, 0)
                                            OnCancel()
                                        End Sub
        End Sub

    End Class

    ''' <summary>The last page of a zero or calibration: reads the outcome on a worker and shows it.</summary>
    Public Class ToolPageCompletePassFail
        Inherits ToolPage

        Protected ReadOnly lblPreInfo As New Label With {.Name = "lblPreInfo", .AutoSize = True, .MaximumSize = New Size(700, 0)}
        Protected ReadOnly lblResult As New Label With {.Name = "lblResult", .AutoSize = True, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 14, FontStyle.Bold)}
        Protected ReadOnly lblPost As New Label With {.Name = "lblPost", .AutoSize = True, .MaximumSize = New Size(700, 0)}
        Protected ReadOnly btnFinish As Button = NewButton("btnFinish", "Finish")
        Private ReadOnly bgwData As New BackgroundWorker

        Public Sub New()
            Dim flp As New System.Windows.Forms.FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(10), .WrapContents = False}
            flp.Controls.AddRange({lblPreInfo, lblResult, lblPost, btnFinish})
            Controls.Add(flp)
            AddHandler bgwData.DoWork, AddressOf bgwData_DoWork
            AddHandler bgwData.RunWorkerCompleted, AddressOf bgwData_RunWorkerCompleted
            AddHandler btnFinish.Click, AddressOf btnFinish_Click
        End Sub

        Public Overrides Sub Init()
            MyBase.Init()
            lblResult.Text = ""
            If Not bgwData.IsBusy Then bgwData.RunWorkerAsync()
        End Sub

        Protected Overridable Sub bgwData_DoWork(sender As Object, e As DoWorkEventArgs)
            e.Result = Container.Device.GetProcessState(Container.Type)
        End Sub

        Protected Overridable Sub bgwData_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
            lblResult.Text = AppGlobals.ActiveLanguage.LoadString(If(e.Error Is Nothing AndAlso CInt(e.Result) = 0, "Success", "Failed"))
        End Sub

        Protected Overridable Sub btnFinish_Click(sender As Object, e As EventArgs)
            OnCancel()
        End Sub

    End Class

End Namespace
