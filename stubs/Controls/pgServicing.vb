' Stand-in for the outside controls library (Renriren.Controls): the service page. A bar with the Home
' button and the selected device over the wizard being shown (the program's service home page or a wizard).
Namespace Renriren.Controls

    Partial Public Class pgServicing
        Inherits Page

        ' The home tiles and the wizards name the same process two ways; each pair shares one value.
        Public Enum ProcessType
            None
            NoProcess = None
            IQCalibration
            Firmware
            SerialNumber
            IRPL_MirrorRep
            XgardIQPCB1
            Replace = XgardIQPCB1
            XgardIQPCB2
            ReplaceXGardIQDisplayBoard = XgardIQPCB2
        End Enum

        Public ReadOnly btnHome As New System.Windows.Forms.Button With {.Dock = DockStyle.Left, .Width = 100}
        Private ReadOnly lblDevice As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight}
        Private ReadOnly pnlWizard As New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill}

        ''' <summary>The wizard shown (the home page is one too).</summary>
        Public ReadOnly Property ActiveWizard As ServiceWizard

        Public Sub New()
            Dim bar As New System.Windows.Forms.Panel With {.Dock = DockStyle.Top, .Height = 36}
            btnHome.Text = AppGlobals.ActiveLanguage.LoadString("Home")
            AddHandler btnHome.Click, Sub() GoHome()
            bar.Controls.Add(lblDevice)
            bar.Controls.Add(btnHome)
            Controls.Add(pnlWizard)
            Controls.Add(bar)
        End Sub

        ''' <summary>Shows the home page the first time; later the wizard left open stays.</summary>
        Public Overrides Sub Init()
            If ActiveWizard Is Nothing Then GoHome()
            UpdateDevice()
        End Sub

        ''' <summary>Shows the service home page again.</summary>
        Public Overridable Sub GoHome()
        End Sub

        ''' <summary>Shows wzd in place of the wizard shown, with Home released, and starts it at its first page.</summary>
        Public Sub ShowWizard(wzd As ServiceWizard)
            If _ActiveWizard IsNot Nothing Then pnlWizard.Controls.Remove(_ActiveWizard)
            _ActiveWizard = wzd
            wzd.Dock = DockStyle.Fill
            pnlWizard.Controls.Add(wzd)
            AppGlobals.ActiveColourTheme.Apply(wzd)
            LockHomeButton(False)
            UpdateDevice()
            wzd.InitPage()
        End Sub

        ''' <summary>While locked, Home cannot leave the wizard (a device is being read or written).</summary>
        Public Sub LockHomeButton(lock As Boolean)
            btnHome.Enabled = Not lock
        End Sub

        ''' <summary>Shows the active device again (after a wizard changed or cleared it).</summary>
        Public Sub UpdateDevice()
            lblDevice.Text = If(AppGlobals.ActiveDevice Is Nothing, "", AppGlobals.ActiveDevice.ToString())
        End Sub

    End Class

End Namespace
