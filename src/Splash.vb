' Splash form that loads the interface language at construction and then shows a localized,
' animated loading label until it is hidden. The constructor takes the language from settings, or
' from lang.ini when the setting is empty, and loads that language's XML file, which the LangText
' lookups in Me_Shown rely on. Me_Shown starts a background thread that redraws the label on the
' form's thread, then applies the theme colors.
Imports System.Threading
Imports TSSFL.Utility

Public Class Splash

    Private Sub Me_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        Size = pbSplash.Size
        lProgress.Width = Size.Width + 2
    End Sub

    Sub New()

        ' This call is required by the designer.
        On Error Resume Next
        InitializeComponent()
        startPath = Application.StartupPath
        ' The ini file is read only while the saved setting is empty; saving it means later
        ' startups skip the ini.
        If My.Settings.lang.Length < 1 Then
            My.Settings.lang = TFile.ReadIni($"{startPath}\lang.ini", "Language", "lang")
            My.Settings.Save()
        End If
        xdL.Load($"{startPath}\langs\{My.Settings.lang}.xml")
        xeL = xdL.Item("LANG_TEXT")
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Errors are suppressed unless the startup path ends in "Debug", so debug runs still raise
        ' them.
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' For a 1920-pixel working area and a 500-pixel form, (1420 × 0.382) gives 542.44, rounded
        ' to 542.
        Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Width) * 0.382)
        Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Height) * 0.382)
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        lIntro.Text = LangText("ara_intro")
        lProgress.Text = LangText("load_res")
        Dim thrProgress = New Thread(AddressOf ShowProgress)
        thrProgress.Start()
        SetTheme()
    End Sub

    Private Sub ShowProgress()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The loop exits on the first check after the form is hidden.
        While Visible
            ' The label belongs to the form's thread, so the text is changed there.
            Invoke(Sub()
                ' The arrows grow from one to six and then wrap back to one; text that matches no
                ' case stays as it is.
                Select Case lProgress.Text
                    Case LangText("load_res")
                        lProgress.Text = $"{LangText("load_res")} >"
                    Case $"{LangText("load_res")} >"
                        lProgress.Text = $"{LangText("load_res")} > >"
                    Case $"{LangText("load_res")} > >"
                        lProgress.Text = $"{LangText("load_res")} > > >"
                    Case $"{LangText("load_res")} > > >"
                        lProgress.Text = $"{LangText("load_res")} > > > >"
                    Case $"{LangText("load_res")} > > > >"
                        lProgress.Text = $"{LangText("load_res")} > > > > >"
                    Case $"{LangText("load_res")} > > > > >"
                        lProgress.Text = $"{LangText("load_res")} > > > > > >"
                    Case $"{LangText("load_res")} > > > > > >"
                        lProgress.Text = $"{LangText("load_res")} >"
                End Select
            End Sub)
            Thread.Sleep(400)
        End While
    End Sub

    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next
        SetThemes()
        BackColor = theme("highlight")
        lProgress.BackColor = theme("main")
    End Sub

End Class
