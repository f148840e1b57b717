' Stand-in for the outside controls library (Renriren.Controls): the licence manager.
' The licence stays in force: Type is the lowest tier and Company 0; only a test's own call raises them.
Namespace Renriren.Controls

    Public Class LicenseManager

        ' Tiers rise in this order (LE < Full < Factory; All is the top). The spellings the designer
        ' files use for "no licence needed" share the value of None; a product or feature sits with
        ' Full, a restriction with All.
        Public Enum LicenseType
            None = 0
            Inherit = 0 : Unspecified = 0 : Undefined = 0 : NotSpecified = 0 : Free = 0 : Public_Access = 0
            NoLimit = 0 : Normal = 0 : Base = 0 : Show = 0 : View = 0 : standard = 0 : ver100 = 0
            NotCommercial = 0 : Software = 0 : Independent = 0 : Dependent = 0 : User = 0
            LE = 1
            Full = 2
            [Sub] = 2 : BestLogic = 2 : INDI = 2 : IQ = 2 : SharedConfig = 2 : ID = 2
            Service = 3 : Period = 3
            Managers = 4 : Administrators = 4 : Administrator = 4 : Admin = 4 : Advisors = 4 : Level2Technician = 4 : PM = 4
            Engineering = 5 : Diagnostics = 5 : Config = 5 : Production = 5 : ProductionCalibration = 5
            Zero = 5 : ZeroComplete = 5 : IR = 5
            Factory = 6
            PID = 7
            Renriren = 8
            All = 9
            Hidden = 9 : [ReadOnly] = 9 : Disabled = 9
            CannotLicense = 99
        End Enum

        ' What happens to a control whose tier is above the licence: None (nothing), Hide or Disable.
        ' The spellings that limit use below the tier disable.
        Public Enum LicenseAction
            None = 0
            Allow = 0 : AllowAlways = 0 : Critical = 0 : EnabledIfInstalled = 0
            Inherit = 0 : Modify = 0 : No = 0 : OnlyShow = 0 : Public_Access = 0 : Read = 0
            Release = 0 : Required = 0 : Show = 0 : Text = 0 : View = 0
            Visible = 0 : Warn = 0 : demo = 0
            Hide = 1 : Hidden = 1 : Remove = 1 : DisableAndHide = 1
            Disable = 2 : Disabled = 2 : DisableControl = 2 : PreventOperation = 2 : Grey = 2 : [ReadOnly] = 2
            Edit = 2 : Write = 2 : SelectOnly = 2 : AllowView = 2 : ViewEdit = 2 : WarnOnWrite = 2 : Unlocked = 2 : Enable = 2
            ' The event log page marks its one licensed control Yes and the rest No; the page enables
            ' and disables its buttons itself, so the licence hides it.
            Yes = 1
        End Enum

        Public Property Type As LicenseType = LicenseType.None
        Public Property Company As Integer = 0

        Public Function IsAllowed(tier As LicenseType) As Boolean
            Return tier <= Type
        End Function

        ''' <summary>Hides or disables ctrl when tier is above the licence; never lifts a restriction.</summary>
        Public Sub SetLicensedControl(ctrl As Control, tier As LicenseType, action As LicenseAction)
            If ctrl Is Nothing OrElse IsAllowed(tier) Then Return
            Select Case action
                Case LicenseAction.Hide
                    ctrl.Visible = False
                    ctrl.Enabled = False
                Case LicenseAction.Disable
                    ctrl.Enabled = False
            End Select
        End Sub

    End Class

End Namespace
