Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The eighty-four menu item fields from here down all follow one pattern. Because they are
    ''' declared WithEvents, any method with a Handles clause for one of them subscribes to the
    ''' instance the field currently holds. Assigning a new instance moves that subscription to it,
    ''' so an item replaced at run time keeps its handler. Friend access lets other code in the same
    ''' assembly reach each item directly. Each field is Nothing until an instance is assigned, and
    ''' using one before that throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem15 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem27 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem28 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem29 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem31 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem32 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem33 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem34 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem35 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem36 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem37 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem38 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem39 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem40 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem41 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem42 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem43 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem44 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem45 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem46 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem47 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem48 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem49 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem50 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem51 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem52 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem53 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem54 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem55 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem56 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem57 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem58 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem59 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem60 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem61 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem62 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem63 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem64 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem65 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem66 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem67 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem68 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem69 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem70 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem71 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem72 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem73 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem74 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem75 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem76 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem77 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem78 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem79 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem80 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem81 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem82 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem83 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem84 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem85 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem86 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem87 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem88 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem89 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem90 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem91 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem92 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem93 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem94 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem95 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem96 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem97 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem98 As ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level declares a private instance field. Being an Integer, it starts at 0 for
    ''' each new form, and nothing in the declaration limits its range.
    ''' </summary>
    Dim volumep As Integer


    ''' <summary>
    ''' This field is declared Private explicitly, but it has the same access and the same starting
    ''' value of 0 as the field above. The two hold separate values, and each form instance keeps
    ''' its own copy of both.
    ''' </summary>
    Private volumemute As Integer

    ' Déclaration de la fonction mciSendString
    Private Declare Function CtrlCdrom Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

End Class
