' Runs a device configuration page's device read and write on two background workers. Init or
' InitForTool disables the page and starts bgwInit. That worker reads the configuration and
' language, and on success initialises the Prod and Lang sections and re-enables the page.
' WriteToActive collects the section data and records what changed. It then runs bgwWrite behind a
' modal progress dialog and reads the device again afterwards.
Imports System.ComponentModel
Imports Renriren.Controls

Partial Public Class pgIQDisplayConfiguration
    Inherits ConfigPage

    ''' <summary>
    ''' Set on the UI thread in WriteToActive and read by bgwWrite_DoWork, so the worker never
    ''' queries the section controls itself.
    ''' </summary>
    Private bProd As Boolean = False
    Private bLang As Boolean = False
    Private bService As Boolean = False

    Public Overrides Sub Init()

        DoInit(False)

    End Sub

    Public Sub InitForTool()

        DoInit(True)

    End Sub

    Private Sub DoInit(ByVal b As Boolean)

        Me.Enabled = False
        bService = b

        InitStrings()
        InitLicensing()

        ' In tool mode the product section is hidden and only the language section is shown.
        If b Then
            Prod.Visible = False
            Lang.Visible = True
        End If

        ' RunWorkerAsync throws if the worker is already running, so a repeated Init while a read
        ' is in progress is ignored.
        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()

    End Sub
    Public Overrides Function WriteToActive() As Boolean

        Progress = New dlgProgress
        Me.Enabled = False

        Prod.TryToDataStructure()
        Lang.TryToDataStructure()

        bProd = Prod.IsChanged
        bLang = Lang.LanguageChanged

        If bLang Then

            Me.Device.Language = Lang.GetLanguage

        End If

        Progress.InitProgress(2, "WritingToDevice")

        If Not bgwWrite.IsBusy Then bgwWrite.RunWorkerAsync()
        ' The dialog is modal, so the re-read on the next line starts only after it closes.
        Progress.ShowDialog()

        bgwInit.RunWorkerAsync()
        Return True

    End Function
    Public Sub ToDataStructure()

        Lang.TryToDataStructure()
        ' Only the language section is collected here, and the product fields are left as they
        ' are.
        Device.Language = Lang.GetLanguage

    End Sub
    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork

        ' Virtual devices load from the database and skip the language read.
        If Me.Device.IsVirtual Then
            e.Result = Me.Device.Configuration.ReadFromDatabase
            Exit Sub
        End If

        e.Result = Me.Device.Configuration.ReadFromDevice
        Me.Device.Language.ReadFromDevice()

    End Sub
    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted

        ' A failed read leaves the page disabled rather than showing what was held before.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            RenrirenMessageBox("Init read failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        MyBase.TryInit(Prod)
        MyBase.TryInit(Lang)
        Me.Enabled = True

    End Sub
    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork

        Dim dev As Crowcon.Device.IQDisplay = CType(Me.Device, Crowcon.Device.IQDisplay)

        e.Result = True

        ' Changed product data passes Nothing as the section list, while unchanged data still
        ' writes a list holding only section 2.
        If bProd Then
            e.Result = dev.IQDisplayConfiguration.WriteToDevice(Nothing, bgwWrite)
        Else
            Dim sects As New List(Of Integer)

            sects.Add(2)
            e.Result = dev.IQDisplayConfiguration.WriteToDevice(sects, bgwWrite)
        End If

        ' The language is written only if the configuration write returned True; a False result
        ' skips it and stays False.
        If bLang And CBool(e.Result) Then
            e.Result = dev.IQLanguage.WriteToDevice(Nothing, bgwWrite)
        End If

    End Sub
    Private Sub bgwWrite_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged

        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)

    End Sub
    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted

        ' AndAlso checks e.Error first, because reading e.Result after the worker threw raises an
        ' exception instead of returning a value.
        Dim result As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)

        Dim Message As String = If(result, "Successfully_Complete", "Failed_WriteError")
        Progress.SetResult(Message, result)

    End Sub

End Class
