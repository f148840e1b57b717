Imports Renriren.Controls
''' <summary>
''' Class represents the home page of the service wizard
''' </summary>
Public Class pgServiceHome
    Inherits Crowcon.Controls.ServiceWizard


    ''' <summary>
    '''  Event arguments for selection of a tool from the home page
    ''' </summary>
  Public Class ToolSelectedEventArgs
    Inherits System.EventArgs

    Public Type As Crowcon.Controls.pgServicing.ProcessType = Crowcon.Controls.pgServicing.ProcessType.NoProcess
    ''' <param name="t">Process type selected</param>
    Public Sub New(ByVal t As Crowcon.Controls.pgServicing.ProcessType)
      Type = t
    End Sub

  End Class

  Public Sub New()

    ' Required for Windows Form Designer support
    InitializeComponent()


  End Sub

#Region "Events"

  ''' <summary>
  ''' Selection of a tool from the page
  ''' </summary>
  Public Event ToolSelected As EventHandler(Of ToolSelectedEventArgs)
  ' Signalled when history selected
  Event ViewHistory As EventHandler
#End Region


  ''' <summary>
  ''' Gets the page name ID
  ''' </summary>
  Public Overrides ReadOnly Property WizardNameID() As String
    Get
      Return "HomePage"
    End Get
  End Property

  Sub New(ByVal pg As pgServicing)

    ' This call is required by the Windows Form Designer.
    MyBase.New(pg)
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private First As Boolean = True

  Protected Overrides Function InitPage() As Boolean
    MyBase.Init()
    Me.Name = LoadStr("HomePage")


    'Setup first time
    If (First) Then
      HookEvents()
    End If

    ' Later calls skip HookEvents, so handlers are never attached twice. Attaching them twice
    ' would raise each event twice.
    First = False
    Return True
  End Function


  Private Sub HookEvents()

    ' Every control in pnlItems must be an srvItem, or this cast throws.
    For Each srv As srvItem In pnlItems.Controls
      srv.Init()
      AddHandler srv.MouseWheelScrolled, AddressOf MouseWheelEvt
      ' History is excluded here because its Handles clause raises ViewHistory instead. A generic
      ' handler would also raise ToolSelected with NoProcess.
      If srv IsNot srvHistory Then  'View history button doesn't respond to button click or selection 
        AddHandler srv.ServiceItemSelected, AddressOf ServiceItemSelected
      End If
    Next

  End Sub

  Private Sub ServiceItemSelected(ByVal sender As System.Object, ByVal e As srvItem.ServiceItemSelectedEventArgs)
    RaiseEvent ToolSelected(Me, New ToolSelectedEventArgs(e.ProcessType))
  End Sub


  Private Sub MouseWheelEvt(ByVal sender As Object, ByVal e As MouseEventArgs)
    ' One standard wheel notch has a Delta of 120, which moves the bar 6. Upward wheel motion
    ' gives a positive Delta, so the value is subtracted to scroll toward the top.
    scrContent.Value -= CInt(e.Delta / 20)
  End Sub

  Private Sub srvHistory_ServiceItemSelected(ByVal sender As System.Object, ByVal e As srvItem.ServiceItemSelectedEventArgs) Handles srvHistory.ServiceItemSelected

    RaiseEvent ViewHistory(Me, New System.EventArgs())
  End Sub
End Class
