Imports System.IO
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Drive
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent has run, so field
    ''' initializers and earlier code must not use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form still releases its resources even if disposing a
            ' component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Runs as the form is constructed, before InitializeComponent; a missing or unreadable file
    ''' makes File.ReadAllLines throw, so the form cannot be created.
    ''' </summary>
    Dim lines() As String = File.ReadAllLines(variable.compteco)
    ''' <summary>
    ''' Field initializers run in declaration order, so lines is already filled here; an empty file
    ''' makes lines(0) throw IndexOutOfRangeException. Without an As clause, tcon is typed Object.
    ''' </summary>
    Public tcon = lines(0)
    Public fud As String = ""
    Dim listb2ab As Integer = 0
    Dim LVI As New ListBox
End Class
