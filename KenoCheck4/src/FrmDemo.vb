' Shows a themed ribbon-style info window whose three icon buttons and link label open web pages
' outside the application, and whose remaining button closes it.
Imports System

Public Class FrmDemo

    Private Sub FrmDemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_Theme(Me)
        Make_Ribbon_Window(Ribbon)
    End Sub

    Private Sub BtnFacebook_Click(sender As Object, e As EventArgs) Handles btnFacebook.Click
        ' Process.Start with a web address hands it to the system's default handler, usually the
        ' browser.
        Process.Start("https://www.facebook.com/cyrelin")
    End Sub

    Private Sub BtnGoogle_Click(sender As Object, e As EventArgs) Handles btnGoogle.Click
        Process.Start("https://plus.google.com/+CyrelinDeCOM")
    End Sub

    Private Sub BtnTwitter_Click(sender As Object, e As EventArgs) Handles btnTwitter.Click
        Process.Start("https://www.twitter.com/cyrelin")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.cyrelin.de/CMW/produkt/kenocheck-4/")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes only this window, not the application.
        Close()
    End Sub
End Class
