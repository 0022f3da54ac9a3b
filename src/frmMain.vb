' Appends word-and-description pairs to a text file in the working directory and slides the window
' up to show that file. On load the form sits at the primary screen's bottom-right with only a
' 62-pixel strip showing. btnSeeFile raises it and loads the file, and btnHideFile lowers it back.
' Paired buttons swap z-order so one of each pair is on top.
Imports System.IO
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        ' Only a non-empty word is saved, but the description may be empty; WriteLine plus vbCrLf
        ' leaves a blank line after each entry.
        If txtInput.Text <> "" Then
            Dim sw As New StreamWriter("LordaraDictionary.txt", True)
            sw.WriteLine(txtInput.Text + " - " + txtDescription.Text + vbCrLf)
            sw.Close()
        End If
    End Sub

    Private Sub btnSeeFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeeFile.Click
        ' The target top is the screen bottom minus the form height minus 30, e.g. 1080 - (300 +
        ' 30) = 750; if the form is already there, nothing happens, including no reload.
        If Me.Top <> System.Windows.Forms.Screen.PrimaryScreen.Bounds.Bottom - (Me.Height + 30) Then
            btnSeeFile.Enabled = False
            ' The form moves one pixel per pass and stops only on exact equality, so this relies
            ' on Top starting below the target.
            Do
                Me.Top -= 1
            Loop Until Me.Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Bottom - (Me.Height + 30)
            btnSeeFile.SendToBack()
            btnSeeFile.Enabled = True
            btnHideFile.BringToFront()

            ' When the file is missing, the output box keeps its previous text.
            If File.Exists("LordaraDictionary.txt") Then
                Dim fr As New StreamReader("LordaraDictionary.txt")
                txtOutput.Text = "Dictionary:" + vbCrLf + vbCrLf + fr.ReadToEnd
                fr.Close()
            End If
        End If
    End Sub

    Private Sub btnDim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDim.Click
        Opacity = 0.5
        ' Swapping z-order puts btnUnDim on top so the next click restores opacity.
        btnDim.SendToBack()
        btnUnDim.BringToFront()
    End Sub

    Private Sub btnUnDim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnDim.Click
        Opacity = 1
        btnUnDim.SendToBack()
        btnDim.BringToFront()
    End Sub

    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        ShowInTaskbar = True
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Right - Me.Width
        ' This 62-pixel resting position is the exact value the hide loop steps back to.
        Me.Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Bottom - 62
    End Sub

    Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        Me.Activate()
    End Sub

    Private Sub btnHideFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideFile.Click
        btnHideFile.Enabled = False
        Do
            Me.Top += 1
        Loop Until Me.Top = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Bottom - 62
        btnHideFile.SendToBack()
        btnHideFile.Enabled = True
        btnSeeFile.BringToFront()
    End Sub

    Private Sub txtInput_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInput.MouseEnter
        ' Clears the placeholder text on hover; anything typed stays.
        If txtInput.Text = "Word to be added" Then txtInput.Text = ""
    End Sub

    Private Sub txtDescription_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.MouseEnter
        ' Same placeholder clearing as txtInput.
        If txtDescription.Text = "Description of word to be added" Then txtDescription.Text = ""
    End Sub

    Dim opacstatus As Integer
End Class
