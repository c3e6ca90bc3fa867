' Builds the text of the version dialog when it loads: three device version labels come from fixed
' positions of the shared Data_Byte array, and the GUI version comes from the application's own
' product version. Each device version reads three consecutive bytes, where the upper byte gives
' the part before the dot, the lower byte the part after it, and the third byte a trailing
' character.
Option Compare Text

Public Class FrmVersion

   Private Sub FrmVersion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Dim Char1, period, length As String
      Dim IndexPeriod, Index_Next_Period As Integer

      ' Each nibble is turned into its decimal text separately, so Data_Byte(810) = &H12 gives
      ' "12", and with 809 = &H05 and 811 = 65 the label reads "12.05A".
      Char1 = ((Data_Byte(810) And &HF0) >> 4).ToString() & (Data_Byte(810) And &HF).ToString()
      period = ((Data_Byte(809) And &HF0) >> 4).ToString() & (Data_Byte(809) And &HF).ToString()

      Lbl_SoftwareVersion.Text = Char1 & "." & period & Chr(Data_Byte(811))

      Char1 = ((Data_Byte(813) And &HF0) >> 4).ToString() & (Data_Byte(813) And &HF).ToString()
      period = ((Data_Byte(812) And &HF0) >> 4).ToString() & (Data_Byte(812) And &HF).ToString()

      Lbl_FPGAVersion.Text = Char1 & "." & period & Chr(Data_Byte(814))

      Char1 = ((Data_Byte(816) And &HF0) >> 4).ToString() & (Data_Byte(816) And &HF).ToString()
      period = ((Data_Byte(815) And &HF0) >> 4).ToString() & (Data_Byte(815) And &HF).ToString()

      Lbl_PLDVersion.Text = Char1 & "." & period & Chr(Data_Byte(817))

      '------------------------------------------
      IndexPeriod = Application.ProductVersion.IndexOf(".")
      length = Application.ProductVersion.Substring(0, IndexPeriod)
      If length.Length = 1 Then
         length = "0" + length
      End If
      lbl_GUIVersion.Text = length
      Index_Next_Period = Application.ProductVersion.IndexOf(".", IndexPeriod + 1)
      length = Application.ProductVersion.Substring(IndexPeriod + 1, Index_Next_Period - IndexPeriod - 1)
      If length.Length = 1 Then
         length = "0" + length
      End If
      lbl_GUIVersion.Text = lbl_GUIVersion.Text & "." & length

   End Sub

   Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
      Me.Close()

   End Sub
End Class
