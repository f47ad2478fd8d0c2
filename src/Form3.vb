' Edits a value held on Form1: the box starts from Form1.ExInput, with Form1.Note as the prompt.
' Button1 stores the text and closes only when Form1.IllegalChar finds no match, and closing with
' a match empties ExInput.
Imports System.Text.RegularExpressions
Public Class Form3

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles Me.Load
        TextBox1.Text = Form1.ExInput
        Label1.Text = Form1.Note

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not Regex.IsMatch(TextBox1.Text, Form1.IllegalChar) Then
            Form1.ExInput = TextBox1.Text
            Me.Close()
        End If
    End Sub


    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If Regex.IsMatch(TextBox1.Text, Form1.IllegalChar) Then
            Form1.ExInput = ""
        End If

    End Sub


End Class
