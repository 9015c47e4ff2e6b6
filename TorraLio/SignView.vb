' Shows a modal dialog of signing details: the caller sets the Friend string fields first, then
' calls ShowDialog, which copies each set field into its label and picks the form height before
' the form opens.
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Public Class SignView

    ''' <summary>
    ''' A field left as Nothing means its label text is not changed, and the field does not count
    ''' toward the taller layout.
    ''' </summary>
    Friend m_strTimestamp As String = Nothing
    Friend m_strSerial As String = Nothing
    Friend m_strKey As String = Nothing
    Friend m_strFirmware As String = Nothing
    Friend m_strHash1 As String = Nothing
    Friend m_strHash2 As String = Nothing

    Public Overloads Sub ShowDialog()
        ' Height stays 296 when every field is Nothing; any one set field raises it to 442.
        Dim nDeltaY% = 296
        If Not m_strTimestamp Is Nothing Then
            Me.LabelTimestamp.Text = "Timestamp: " + m_strTimestamp
            nDeltaY = 442
        End If

        If Not m_strSerial Is Nothing Then
            Me.LabelSerial.Text = "Pad Serial: " + m_strSerial
            nDeltaY = 442
        End If

        If Not m_strKey Is Nothing Then
            Me.LabelKey.Text = "Signing Key: " + m_strKey
            nDeltaY = 442
        End If

        If Not m_strFirmware Is Nothing Then
            Me.LabelFirmware.Text = "Pad Firmware: " + m_strFirmware
            nDeltaY = 442
        End If

        If Not m_strHash1 Is Nothing Then
            Me.LabelHash1.Text = "Hash 1:" + vbCrLf + m_strHash1
            nDeltaY = 442
        End If

        If Not m_strHash2 Is Nothing Then
            Me.LabelHash2.Text = "Hash 2:" + vbCrLf + m_strHash2
            nDeltaY = 442
        End If

        Me.Height = nDeltaY

        ' Runs only after the labels and height are set; the base call's DialogResult is
        ' discarded.
        MyBase.ShowDialog()

    End Sub

End Class
