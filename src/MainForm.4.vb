Option Explicit On
Option Strict Off
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

End Class
