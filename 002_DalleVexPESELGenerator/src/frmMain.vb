' Generates a requested number of random PESEL numbers in a Windows Forms window and lists them.
' The birth date comes from one of three radio-button modes: a fixed date, any age from 16 to 75,
' or a date range. The code encodes the date in the first six digits and fills the rest with
' random digits. It keeps only candidates that DalleVex.Security.Validation.Numbers.CheckPESEL
' returns unchanged, that match the chosen sex and that are not already listed. LockControls
' toggles the buttons and group boxes, so each disabling call must be paired with a second call
' that re-enables them.
Option Compare Text

Public Class frmMain

    Public Sub New()
        MyBase.New()
        ' Visual styles are enabled before InitializeComponent so that the controls are created
        ' with them.
        System.Windows.Forms.Application.EnableVisualStyles()
        System.Windows.Forms.Application.DoEvents()
        InitializeComponent()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            cboSex.Items.Add("Dowolna")
            cboSex.Items.Add("Kobieta")
            cboSex.Items.Add("Mężczyzna")
            ' The item order fixes the meaning of SelectedIndex in butGenerate_Click: 0 any sex, 1
            ' female, 2 male.
            cboSex.SelectedIndex = 0
        Catch ex As Exception
            'Don't bother.
        End Try
    End Sub

    ''' <summary>
    ''' The clipboard call in lstPESEL_DoubleClick needs the single-threaded apartment that
    ''' STAThread sets up.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmMain)
    End Sub

    Private Sub butGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butGenerate.Click
        LockControls()
        lstPESEL.Items.Clear()
        stbMain.Text = "Generowanie numerów PESEL..."
        Dim rnd As New System.Random
        Dim birthDate As DateTime
        Dim yearPart As String = "00"
        Dim day As String = "00"
        Dim month As String = "00"
        Dim year As Integer = 1900
        Dim peselString As String = ""
        ' Each pass builds one candidate, and passes that are rejected add nothing, so the loop
        ' runs until enough distinct numbers pass.
        While lstPESEL.Items.Count < Me.numCount.Value
            peselString = ""
            yearPart = "00"
            month = "00"
            year = 1900
            day = "00"
            If Me.rdoDzien.Checked Then
                birthDate = dtDate.Value
            ElseIf Me.rdoDowoly.Checked Then
                Dim dateIsValid As Boolean = False
                Do
                    ' The upper bound of Random.Next is exclusive, so the year runs from the
                    ' current year minus 75 to the current year minus 16.
                    year = rnd.Next((System.DateTime.Now.Year() - 75), (System.DateTime.Now.Year() - 15))
                    month = rnd.Next(1, 13)
                    day = rnd.Next(1, 32)
                    Try
                        ' Impossible combinations such as day 31 in a 30-day month fail the
                        ' string-to-date conversion, and the Catch below draws again.
                        birthDate = year & "-" & month & "-" & day
                        dateIsValid = True
                    Catch ex As Exception
                        dateIsValid = False
                    End Try
                Loop Until dateIsValid = True
            ElseIf Me.rdoOkres.Checked Then
                ' Running LockControls again re-enables the controls that were disabled at the
                ' start before returning.
                If dtDo.Value < dtOd.Value Then
                    MessageBox.Show("Wybrana data końcowa jest mniejsza od daty początkowej", Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LockControls()
                    Return
                End If
                Dim dateIsValid As Boolean = False
                Do
                    ' Adding 1 makes the end year one of the years that can be drawn.
                    year = rnd.Next(dtOd.Value.Year(), dtDo.Value.Year() + 1)
                    month = rnd.Next(1, 13)
                    day = rnd.Next(1, 32)
                    Try
                        birthDate = year & "-" & month & "-" & day
                        dateIsValid = True
                    Catch ex As Exception
                        dateIsValid = False
                    End Try
                    ' The year, month and day are drawn separately, so in the boundary years a
                    ' date can still fall outside the range and must be redrawn. The pickers carry
                    ' a time of day, so only their dates are compared and both days are included.
                    If birthDate < dtOd.Value.Date Or birthDate > dtDo.Value.Date Then
                        dateIsValid = False
                    End If
                Loop Until dateIsValid = True
            End If
            year = birthDate.Year
            yearPart = birthDate.ToString("yy")
            month = birthDate.ToString("MM")
            day = birthDate.ToString("dd")
            ' The century is encoded in the month: +80 for the 1800s, +20 for the 2000s, +40 and
            ' +60 for later centuries, and 1900s months stay as they are. For example, 2005-03-07
            ' gives "05", "23" and "07", so the prefix is "052307".
            If year >= 1800 And year <= 1899 Then
                month = birthDate.Month + 80
            ElseIf year >= 2000 And year <= 2099 Then
                month = birthDate.Month + 20
            ElseIf year >= 2100 And year <= 2199 Then
                month = birthDate.Month + 40
            ElseIf year >= 2200 And year <= 2299 Then
                month = birthDate.Month() + 60
            End If
            peselString = yearPart + month + day
            ' Five random digits from 1 to 9 bring the six-digit prefix to eleven characters. The
            ' last digit is random too, so most candidates fail the check below.
            While peselString.Length < 11
                peselString &= rnd.Next(1, 10).ToString
            End While
            Try
                ' A candidate is accepted only when CheckPESEL returns it unchanged.
                If DalleVex.Security.Validation.Numbers.CheckPESEL(peselString) = peselString Then
                    If Me.cboSex.SelectedIndex = 0 _
                    Or (Me.cboSex.SelectedIndex = 1 And DalleVex.Security.Validation.Numbers.SexFromPesel(peselString) = DalleVex.Security.Validation.Numbers.Sex.Female) _
                    Or (Me.cboSex.SelectedIndex = 2 And DalleVex.Security.Validation.Numbers.SexFromPesel(peselString) = DalleVex.Security.Validation.Numbers.Sex.Male) Then
                        ' Duplicates are skipped silently, so a narrow date range may need many
                        ' passes.
                        If lstPESEL.Items.Contains(peselString) = False Then
                            lstPESEL.Items.Add(peselString)
                            stbMain.Text = "Generowanie numerów PESEL (" & lstPESEL.Items.Count.ToString() & "/" & Me.numCount.Value.ToString() & ")"
                        End If
                    End If
                End If
            Catch ex As Exception
                ' A validation failure only discards this candidate. Any other exception ends
                ' generation after showing its message.
                If TypeOf ex Is DalleVex.Security.Validation.NumberValidationException Then
                    Continue While
                End If
                MessageBox.Show(String.Format("Wystąpił błąd podczas generowania numerów PESEL: {0}", ex.Message), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit While
            End Try
        End While
        LockControls()
        stbMain.Text = "Gotowy"
    End Sub

    ''' <summary>
    ''' Each call flips the Enabled state of every button and group box directly on the form, and a
    ''' group box also disables the controls inside it.
    ''' </summary>
    Private Sub LockControls()
        Dim ctl As Object
        For Each ctl In Me.Controls
            If TypeOf ctl Is Button Then
                CType(ctl, Button).Enabled = Not CType(ctl, Button).Enabled
            ElseIf TypeOf ctl Is GroupBox Then
                CType(ctl, GroupBox).Enabled = Not CType(ctl, GroupBox).Enabled
            End If
        Next
    End Sub

    Private Sub lstPESEL_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPESEL.DoubleClick
        ' Copy number to clipboard here
        Dim selNum As String = lstPESEL.SelectedItem
        If selNum Is Nothing Then Exit Sub
        System.Windows.Forms.Clipboard.SetDataObject(selNum)
        stbMain.Text = "Skopiowano do schowka: " & selNum
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons and enables only the date pickers for the
    ''' selected mode.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDowoly.CheckedChanged, rdoOkres.CheckedChanged, rdoDzien.CheckedChanged
        lblOd.Enabled = rdoOkres.Checked
        lblDo.Enabled = rdoOkres.Checked
        dtOd.Enabled = rdoOkres.Checked
        dtDo.Enabled = rdoOkres.Checked
        dtDate.Enabled = rdoDzien.Checked
    End Sub

End Class
