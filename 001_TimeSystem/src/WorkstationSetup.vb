''' <summary>
''' Loads this workstation's stored settings into the form's controls, lets the user edit them, and
''' writes them back and persists them when Save is clicked. The clock in/out flag is stored as the
''' text "True" or "False" rather than a Boolean. Exit disposes the form without saving, so unsaved
''' edits are dropped.
''' </summary>
Public Class WorkstationSetup

  Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
    Me.Dispose()
  End Sub

  Private Sub WorkstationSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Left = 0
    Me.Top = 0
    txtWorkstationName.Text = My.Settings.WorkstationName
    txtCyrocExportFolder.Text = My.Settings.CyrocExportFolder
    ' Only the exact text "True" checks the box; any other stored value, including empty, leaves
    ' it unchecked.
    If My.Settings.ClockInOutStation = "True" Then
      chkClockInOutStation.Checked = True
    Else
      chkClockInOutStation.Checked = False
    End If
    'Populates the label printer combo boxes with the installed printers using a for each loop.
    For Each lPrintName As Object In System.Drawing.Printing.PrinterSettings.InstalledPrinters
      cmbLabelPrinterShipping.Items.Add(lPrintName)
      cmbLabelPrinterSerial.Items.Add(lPrintName)
    Next lPrintName
    cmbLabelPrinterShipping.Text = My.Settings.LabelPrinterShipping
    cmbLabelPrinterSerial.Text = My.Settings.LabelPrinterSerial
  End Sub

  Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
    'Updates the global application settings with updated information inputted into the form
    If txtWorkstationName.Text <> "" Then
      My.Settings.WorkstationName = txtWorkstationName.Text
    Else
      My.Settings.WorkstationName = ""
    End If
    My.Settings.CyrocExportFolder = txtCyrocExportFolder.Text
    If chkClockInOutStation.Checked = True Then
      My.Settings.ClockInOutStation = "True"
    Else
      My.Settings.ClockInOutStation = "False"
    End If
    My.Settings.LabelPrinterShipping = cmbLabelPrinterShipping.Text
    My.Settings.LabelPrinterSerial = cmbLabelPrinterSerial.Text
    ' Persists the updated values so they are loaded again when the application next starts.
    My.Settings.Save()
  End Sub

  Private Sub btnBrowse1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse1.Click
    Dim objFBD As New FolderBrowserDialog
    objFBD.ShowNewFolderButton = True
    If objFBD.ShowDialog = Windows.Forms.DialogResult.OK Then
      txtCyrocExportFolder.Text = objFBD.SelectedPath
      ' Mid starting at the text's length takes its last character, so "C:\Exports" becomes
      ' "C:\Exports\", while "C:\" is left unchanged.
      If Mid(txtCyrocExportFolder.Text, txtCyrocExportFolder.Text.Length, 1) <> "\" Then
        txtCyrocExportFolder.Text &= "\"
      End If
    End If
  End Sub
End Class
