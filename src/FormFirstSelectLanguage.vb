''' <summary>
''' Asked on the first start only: the chosen language becomes the default one.
''' </summary>
Public Class FormFirstSelectLanguage
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cboLanguage
        '
        Me.cboLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLanguage.Location = New System.Drawing.Point(12, 12)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(200, 21)
        Me.cboLanguage.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(218, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(60, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'FormFirstSelectLanguage
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(290, 46)
        Me.Controls.Add(Me.cboLanguage)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormFirstSelectLanguage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Language / 語言"
        Me.ResumeLayout(False)

    End Sub

    Private Sub FormFirsSelectLanguage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboLanguage.DataSource = LanguageSwitch.GetLanguageList()
        cboLanguage.DisplayMember = "languageName"
        cboLanguage.ValueMember = "languageValue"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' SelectedValue is the languageValue column of the chosen row, which ReadDefaultLanguage
        ' in FormMain_Load picks up once this dialog closes.
        My.Settings.DefaultLanguage = cboLanguage.SelectedValue
        ' Only the OK button clears this flag, so closing the dialog another way shows it again on
        ' the next start.
        My.Settings.firstRunProgramer = False
        My.Settings.Save()
        Close()
    End Sub
End Class
