' Menu handlers for the main MDI form: a slope converter from degrees, opening or re-activating
' the F_DST and F_Shveler child forms, and reading GPS coordinates from a picture's metadata. The
' picture path runs from the click handler to GetImageCoordinates, which reads four property items
' and passes each coordinate's bytes to ConvertToDegrees. The two child-form handlers share one
' pattern: if the sender's Tag is empty, the form is shown as an MDI child; otherwise the existing
' form is activated.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices
Imports System.Text
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.CompilerServices
Imports OxyPlot

Namespace SpecPomosch
Partial Public Class F_Main
    Inherits Form

    Private Sub УклонГрадусыВПромилиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles УклонГрадусыВПромилиToolStripMenuItem.Click
        Dim Ugol As String
        Ugol = InputBox("Введите уклон в градусах")
        ' Only numeric input above zero gets a message; zero, negative or non-numeric input closes
        ' silently.
        If IsNumeric(Ugol) Then
            If CDbl(Ugol) > 0 Then
                ' Example for 1 degree: the tangent of 0.0174533 rad is 0.0174551, so per-mille
                ' mode shows 17.455 and the other mode shows 0.01746.
                If mnuPromile.Checked Then
                    MsgBox("Уклон " & Ugol & Chr(176) & " соответсвует " & FormatNumber(Math.Tan(CDbl(Ugol) * Math.PI / 180) * 1000, 3) & Chr(137))
                Else
                    MsgBox("Уклон " & Ugol & Chr(176) & " соответсвует " & FormatNumber(Math.Tan(CDbl(Ugol) * Math.PI / 180), 5) & Chr(137))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler serves both the rbtnDST button and the menu item, so either one routes through
    ''' the same show-or-activate logic.
    ''' </summary>
    Private Sub РедакторПодшивокВЫЕToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles rbtnDST.Click, РедакторПодшивокВЫЕToolStripMenuItem.Click
        ' The previously active button is unchecked before rbtnDST becomes ActivRBTN at the end.
        ActivRBTN.Checked = False
        Dim frm As Form
        If rbtnDST.Tag = "" Then
            frm = F_DST
            frm.MdiParent = Me
            frm.Text = РедакторПодшивокВЫЕToolStripMenuItem.Text
            frm.Show()
            frm.Select()
        Else
            F_DST.Activate()
        End If
        ' The open, save, save-as and export commands are enabled for this editor.
        mnuOpen.Enabled = True
        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        tsExport.Enabled = True
        ActivRBTN = rbtnDST
    End Sub
    Private Sub КоординатыИзКартинкиToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles КоординатыИзКартинкиToolStripMenuItem.Click
        Dim openFileDialog As New OpenFileDialog()
        openFileDialog.Filter = "Картинка с координатами (*.jpg;*.jpeg)|*.jpg;*.jpeg|PNG Files (*.png)|*.png|All Files (*.*)|*.*"
        If openFileDialog.ShowDialog(Me) = DialogResult.OK Then
            Dim imagePath As String = openFileDialog.FileName
            Dim latitude As Double
            Dim longitude As Double

            ' Both coordinates come back through ByRef arguments. Latitude can already be
            ' overwritten when a later step fails and False is returned.
            If GetImageCoordinates(imagePath, latitude, longitude) Then
                MsgBox($"Latitude: {latitude & vbCrLf} Longitude: {longitude}")
            Else
                MsgBox("Coordinates not found in the image.")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The field order and types set the layout that is passed to the native call by reference.
    ''' </summary>
    Friend Structure FILE_FS_VOLUME_INFORMATION
        Friend VolumeCreationTime As Long
        Friend VolumeSerialNumber As UInteger
        Friend VolumeLabelLength As UInteger
        Friend SupportsObjects As UShort
        Friend VolumeLabel As UShort
    End Structure
    Friend NotInheritable Class NativeMethods
        <DllImport("ntdll.dll", SetLastError:=True, CharSet:=CharSet.Ansi, ExactSpelling:=True)>
        Friend Shared Function NtQueryVolumeInformationFile(FileHandle As SafeFileHandle, ByRef IoStatusBlock As IntPtr, ByRef FsInformation As FILE_FS_VOLUME_INFORMATION, Length As UInteger, FsInformationClass As UInteger) As Integer
        End Function
    End Class
    Public Function GetImageCoordinates(imagePath As String, ByRef latitude As Double, ByRef longitude As Double) As Boolean

        Try
            ' A missing GPS tag makes GetPropertyItem throw, as does an unreadable file, so every
            ' such case ends in the catch and returns False.
            Dim image As Image = Image.FromFile(imagePath)
            Dim props As Imaging.PropertyItem() = image.PropertyItems

            ' Extract the latitude and longitude properties from the GPS metadata
            Dim latitudeProp As Imaging.PropertyItem = image.GetPropertyItem(&H2) ' Latitude
            Dim longitudeProp As Imaging.PropertyItem = image.GetPropertyItem(&H4) ' Longitude

            Dim latRef As Imaging.PropertyItem = image.GetPropertyItem(&H1) ' Latitude reference
            Dim longRef As Imaging.PropertyItem = image.GetPropertyItem(&H3) ' Longitude reference

            ' Convert the latitude and longitude values from DMS (degrees, minutes, seconds) format to decimal degrees
            latitude = ConvertToDegrees(latitudeProp.Value, latRef.Value)
            longitude = ConvertToDegrees(longitudeProp.Value, longRef.Value)

            Return True

        Catch ex As Exception
            ' Error occurred while reading coordinates
            Return False

        End Try


    End Function
    ''' <summary>
    ''' Each GPS value holds three rationals of 8 bytes: a 32-bit numerator, then a denominator.
    ''' Example: 55/1, 45/1 and 3000/100 give 55 + 0.75 + 30/3600 = 55.758333.
    ''' </summary>
    Public Function ConvertToDegrees(propItemValue() As Byte, reference() As Byte) As Double
        ' Dividing with "/" produces a Double, so a zero denominator yields Infinity or NaN rather
        ' than an exception. An array shorter than 24 bytes throws.
        Dim degrees As Double = BitConverter.ToUInt32(propItemValue, 0) / BitConverter.ToUInt32(propItemValue, 4)
        Dim minutes As Double = BitConverter.ToUInt32(propItemValue, 8) / BitConverter.ToUInt32(propItemValue, 12)
        Dim seconds As Double = BitConverter.ToUInt32(propItemValue, 16) / BitConverter.ToUInt32(propItemValue, 20)

        Dim coordinate As Double = degrees + (minutes / 60) + (seconds / 3600)

        ' Apply the reference to determine if the coordinate is positive or negative
        Dim refText As String = Encoding.ASCII.GetString(reference).TrimEnd(ChrW(0))
        If refText = "S" OrElse refText = "W" Then
            coordinate *= -1
        End If

        Return coordinate
    End Function
    ''' <summary>
    ''' Unlike the DST handler, this one leaves ActivRBTN and the file menu items unchanged.
    ''' </summary>
    Private Sub ПодборШвеллераToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ПодборШвеллераToolStripMenuItem.Click

        Dim frm As Form
        If ПодборШвеллераToolStripMenuItem.Tag = "" Then
            frm = F_Shveler
            frm.MdiParent = Me
            frm.Text = ПодборШвеллераToolStripMenuItem.Text
            frm.Show()
            frm.Select()
        Else
            F_Shveler.Activate()
        End If
    End Sub
End Class

End Namespace
