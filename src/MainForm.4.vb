Option Explicit On
Option Strict Off
Imports System
Imports EQLib
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Data.SQLite
Imports VB = Microsoft.VisualBasic
Imports System.Deployment.Application.ApplicationDeployment


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

End Class
