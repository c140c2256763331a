''' <summary>
''' Fills eight labels with welcome greetings in several languages when the form loads, showing that
''' labels can display Unicode text.
''' </summary>
Public Class FrmUnicodeDemo

    Private Sub FrmUnicodeDemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblEnglish.Text = "Welcome to Unicode!"
        Me.lblFrench.Text = "Bienvenue au Unicode!"
        Me.lblGerman.Text = "Wilkommen zu Unicode!"
        ' The Japanese, Russian and Chinese greetings use non-Latin scripts.
        Me.lblJapanese.Text = "Unicode へょぅこそ!"
        Me.lblPortuguese.Text = "Séja Bemvindo Unicode!"
        Me.lblRussian.Text = "Добро пожаловатъ в Unicode!"
        Me.lblSpanish.Text = "Bienvenida a Unicode!"
        Me.lblChinese.Text = "欢迎使用 Unicode!"
    End Sub
End Class
