' Reads and writes the type code and data format of the module in a chosen slot through Wcon. The
' COM port is opened on load and closed when the form begins to close, then reopened if the user
' cancels. The read and set buttons both use the shared slot field, which the combo box sets.
Imports Wincon
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' One-based slot number used by both the read and set calls; it stays 1 until the combo box
    ''' selection changes.
    ''' </summary>
    Public slot As Byte = 1
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub buttonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonExit.Click
        Close()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim result As UInt16

        result = Wcon.i87K_Open_COM()

        If Convert.ToInt16(result) = 0 Then
            textBoxCOMPort.Text = "Open Success"
        Else
            textBoxCOMPort.Text = "Open failure"
        End If

    End Sub

    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim result As UInt16

        ' The port is closed before the prompt, so answering No has to reopen it below or later
        ' button calls would fail.
        Wcon.i87K_Close_COM()
        Dim msg_result As MsgBoxResult
        msg_result = MsgBox("Do you want to Close the Demo?", MsgBoxStyle.YesNo, "Demo")

        If msg_result = MsgBoxResult.No Then
            e.Cancel = True

            result = Wcon.i87K_Open_COM()

            If Convert.ToInt16(result) = 0 Then
                textBoxCOMPort.Text = "Open Success"
            Else
                textBoxCOMPort.Text = "Open failure"
            End If
        End If

    End Sub

    Private Sub comboBoxSlot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBoxSlot.SelectedIndexChanged
        ' Turns the zero-based index into a one-based slot, so index 0 gives slot 1 and index 2
        ' gives slot 3.
        slot = comboBoxSlot.SelectedIndex + 1

    End Sub

    Private Sub buttonReadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonReadConfig.Click
        Dim errorCode As UInt16
        Dim format As Byte
        Dim typeCode As Byte

        ' The call fills typeCode and format, which are shown as two hex digits (26 shows as 1A),
        ' while the error code is shown in decimal.
        errorCode = Wcon.i87K_ReadModuleConfig(slot, typeCode, format)
        textBoxReadType.Text = typeCode.ToString("X2")
        textBoxReadFormat.Text = format.ToString("X2")
        textBoxReadErrorCode.Text = errorCode.ToString()
    End Sub

    Private Sub buttonSetConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonSetConfig.Click
        Dim errorCode As UInt16
        Dim format As Byte
        Dim typeCode As Byte

        ' Both boxes are parsed as hex, so "1A" gives 26. An empty box, non-hex text or values
        ' above FF leave the module as it is.
        If Not Byte.TryParse(textBoxTypeCode.Text, Globalization.NumberStyles.HexNumber, Nothing, typeCode) _
            OrElse Not Byte.TryParse(textBoxFormat.Text, Globalization.NumberStyles.HexNumber, Nothing, format) Then
            ' Clearing the box stops an earlier result from looking like the outcome of this
            ' attempt.
            textBoxSetErrorCode.Text = ""
            Exit Sub
        End If
        errorCode = Wcon.i87K_SetModuleConfig(slot, typeCode, format)

        textBoxSetErrorCode.Text = errorCode.ToString
    End Sub

End Class
