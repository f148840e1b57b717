' Stand-in for the outside controls library (Renriren.Controls): the calibration page base. A header
' for the live readings above a tab control of tools (zero, calibrate, bump test); a timer reads the
' device's live values on a worker, and a second worker checks the device is still there when a read fails.
Imports System.ComponentModel

Namespace Renriren.Controls

    Partial Public Class pgCalibrate
        Inherits Page

        Protected Friend WithEvents pnlHeader As Panel
        Protected Friend WithEvents tcTools As TabControl
        Protected Friend WithEvents tpZero As TabPage
        Protected Friend WithEvents tpCalibrate As TabPage
        Protected Friend WithEvents tpBump As TabPage
        ''' <summary>Scrolls the charts' time window.</summary>
        Protected Friend WithEvents tmrScroll As Timer
        ''' <summary>Starts a read of the live values.</summary>
        Protected Friend WithEvents tmrChart As Timer
        ''' <summary>Reads the live values; Result is True when the device answered.</summary>
        Protected Friend WithEvents Worker As BackgroundWorker
        ''' <summary>Checks whether the device still answers.</summary>
        Protected Friend WithEvents bgwAreYouThere As BackgroundWorker

        Protected ZeroContainer As ToolContainer
        Protected CaliContainer As ToolContainer
        Protected BumpContainer As ToolContainer

        Private closingForm As Form

        Public Sub New()
            pnlHeader = New Panel With {.Name = "pnlHeader", .Dock = DockStyle.Fill}
            tcTools = New TabControl With {.Name = "tcTools", .Dock = DockStyle.Bottom, .Height = 360}
            tpZero = New TabPage With {.Name = "tpZero", .TxtIdentifier = "Zero"}
            tpCalibrate = New TabPage With {.Name = "tpCalibrate", .TxtIdentifier = "Calibrate"}
            tpBump = New TabPage With {.Name = "tpBump", .TxtIdentifier = "BumpTest"}
            tcTools.TabPages.AddRange({tpZero, tpCalibrate, tpBump})
            Controls.Add(pnlHeader)
            Controls.Add(tcTools)
            tmrScroll = New Timer With {.Interval = 250}
            tmrChart = New Timer With {.Interval = 500}
            Worker = New BackgroundWorker
            bgwAreYouThere = New BackgroundWorker
        End Sub

        ''' <summary>Sets the page up for its device and starts the live readings.</summary>
        Public Overrides Sub Init()
            InitStrings()
            InitLicensing()
            InitTools()
            tmrScroll.Start()
            tmrChart.Start()
            ' Chart choices are kept when the window closes on this page.
            Dim f As Form = FindForm()
            If f IsNot Nothing AndAlso f IsNot closingForm Then
                closingForm = f
                AddHandler f.FormClosed, Sub() AppGlobals.AppSettings.SaveSettings()
            End If
        End Sub

        ''' <summary>Stops the live readings and the tools, and keeps the chart choices.</summary>
        Public Overrides Sub Deinit()
            tmrChart.Stop()
            tmrScroll.Stop()
            For Each tp As System.Windows.Forms.TabPage In tcTools.TabPages
                TryCast(tp.Tag, ToolContainer)?.EndTool()
            Next
            AppGlobals.AppSettings.SaveSettings()
        End Sub

        Public Overrides Sub InitStrings()
            For Each tp As TabPage In tcTools.TabPages.OfType(Of TabPage)()
                tp.Translate()
            Next
        End Sub

        Public Overridable Sub InitLicensing()
        End Sub

        Public Overridable Sub InitTools()
        End Sub

        Private Sub tmrChart_Tick(sender As Object, e As EventArgs) Handles tmrChart.Tick
            If Device IsNot Nothing AndAlso Not Worker.IsBusy AndAlso Not bgwAreYouThere.IsBusy Then Worker.RunWorkerAsync(Device)
        End Sub

        Private Sub Worker_DoWork(sender As Object, e As DoWorkEventArgs) Handles Worker.DoWork
            e.Result = DirectCast(e.Argument, Renriren.Device.Device).Operational.ReadFromDevice()
        End Sub

        Private Sub bgwAreYouThere_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwAreYouThere.DoWork
            e.Result = Device IsNot Nothing AndAlso Device.IsConnected
        End Sub

        ''' <summary>A device that has gone stops the live readings until the page is shown again.</summary>
        Private Sub bgwAreYouThere_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwAreYouThere.RunWorkerCompleted
            If e.Error Is Nothing AndAlso CBool(e.Result) Then Return
            tmrChart.Stop()
            AppGlobals.OutMsg("DeviceNotAnswering")
        End Sub

    End Class

End Namespace
