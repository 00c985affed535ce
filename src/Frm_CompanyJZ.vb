''' <summary>
''' Factory calibration: shows the 16 coefficients at Addr_CompanyJZ, which Main_Work step 5 reads
''' while the page asks for them, and writes the edited ones back through step 6, which asks the
''' password first.
''' </summary>
Public Class Frm_CompanyJZ
    Private ReadOnly Names_E() As String = {"UAB Coefficient", "UBC Coefficient", "UCA Coefficient", "Reserved", "Reserved", "Reserved", "IA Coefficient", "Reserved", "IC Coefficient", "Reserved", "Reserved", "Reserved", "Reserved", "Gen A Phase PF Coefficient 3P3L", "Gen B Phase PF Coefficient 3P3L", "Gen C Phase PF Coefficient 3P3L"}
    Private ReadOnly Edits(CompanyJZ.总数 - 1) As EditConfig_

    Private Sub Frm_CompanyJZ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To CompanyJZ.总数 - 1
            ' 65535 is kept back: it marks an entry that step 6 leaves alone.
            Edits(i) = New EditConfig_ With {.Font = New Font("宋体", 9.0!), .CNumMax = 65534, .CTrackMax = 65534, .CRange = "(0-65534)", .CNumRightMove = 70, .CRangeRightMove = 10, .Location = New Point(10, 20 + i * 29), .Size = New Size(747, 29), .Margin = New Padding(0), .Enabled = False}
            GroupBox1.Controls.Add(Edits(i))
        Next
        Linguister()
        JZCSFlag = False
        ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_CompanyJZ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd.ReadJZData = False
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the values once step 5 has read them, and stops asking for them.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Not JZCSFlag Then Exit Sub
        ComCmd.ReadJZData = False
        Timer1.Enabled = False
        For i As Integer = 0 To CompanyJZ.总数 - 1
            Edits(i).CValue = JZCSData(i)
            Edits(i).Enabled = True
        Next
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the entries that differ from the values read; 65535 leaves an entry as it is.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReDim JZDataBuf(CompanyJZ.总数 - 1)
        For i As Integer = 0 To CompanyJZ.总数 - 1
            JZDataBuf(i) = IIf(Edits(i).CValue = JZCSData(i), 65535, Edits(i).CValue)
        Next
        ComCmd.WriteJZData = (CUInt(ModAddr) << 16) Or Addr_CompanyJZ
    End Sub

    Private Sub Linguister()
        If LanguageSoft = Language.简体中文 Then
            GroupBox1.Text = "校准"
            Button1.Text = "写入"
        Else
            GroupBox1.Text = "Calibration"
            Button1.Text = "Write"
        End If
        For i As Integer = 0 To CompanyJZ.总数 - 1
            Edits(i).CName = IIf(LanguageSoft = Language.简体中文, [Enum].GetName(GetType(CompanyJZ), i), Names_E(i))
        Next
    End Sub
End Class
