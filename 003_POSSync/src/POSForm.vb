Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Drawing.Color

Imports System.Security
Imports System.Security.Cryptography
Imports Microsoft.Win32

Imports System.Xml.XPath

Imports DS788
Imports System.Web.Services
Imports System.Threading
Imports System.Threading.Thread
Imports System.Web.HttpUtility
Imports System.Web
Imports System.Web.Services.Description

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class POSForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents sb11 As System.Windows.Forms.Button
    Friend WithEvents sb9 As System.Windows.Forms.Button
    Friend WithEvents sb8 As System.Windows.Forms.Button
    Friend WithEvents sb6 As System.Windows.Forms.Button
    Friend WithEvents sb7 As System.Windows.Forms.Button
    Friend WithEvents sb5 As System.Windows.Forms.Button
    Friend WithEvents PCRight As System.Windows.Forms.PictureBox
    Friend WithEvents PCLeft As System.Windows.Forms.PictureBox
    Friend WithEvents BackBtn As System.Windows.Forms.PictureBox
    Friend WithEvents CRight As System.Windows.Forms.PictureBox
    Friend WithEvents CLeft As System.Windows.Forms.PictureBox
    Friend WithEvents lblUtilizator As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblCasCod As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRest As System.Windows.Forms.Label
    Friend WithEvents AnulareBtn As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblClientName As System.Windows.Forms.Label
    Friend WithEvents impZRAP As System.Windows.Forms.PictureBox
    Friend WithEvents _BVF As System.Windows.Forms.Button
    Friend WithEvents CHBIntPretA As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_IntrPretA As System.Windows.Forms.Label
    Friend WithEvents ST1 As System.Windows.Forms.Button
    Friend WithEvents ST10 As System.Windows.Forms.Button
    Friend WithEvents ST9 As System.Windows.Forms.Button
    Friend WithEvents ST8 As System.Windows.Forms.Button
    Friend WithEvents ST7 As System.Windows.Forms.Button
    Friend WithEvents ST6 As System.Windows.Forms.Button
    Friend WithEvents ST5 As System.Windows.Forms.Button
    Friend WithEvents ST4 As System.Windows.Forms.Button
    Friend WithEvents ST3 As System.Windows.Forms.Button
    Friend WithEvents ST2 As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread. Its handler can touch controls
    ''' directly, but it blocks the screen while it runs.
    ''' </summary>
    Friend WithEvents TimerTCONT As System.Windows.Forms.Timer
    Friend WithEvents btnScale As System.Windows.Forms.Button
    Friend WithEvents tresponse As System.Windows.Forms.Timer
    Friend WithEvents _CardFidelitate As System.Windows.Forms.Button
    Friend WithEvents lblFidelCard As System.Windows.Forms.Label
    Dim nZTotal As Double

    Dim randOBJ As Random

    ''' <summary>
    ''' When disposing is False, the call comes from the finalizer, so managed objects such as
    ''' components must not be touched.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no non-visual component, so the
        ' check avoids a null reference.
        If disposing AndAlso components IsNot Nothing Then
            ' Disposing components releases only the non-visual parts registered with it.
            ' Child controls are disposed through the base Form.
            components.Dispose()
        End If
        ' This runs whatever the value of disposing, so the base form always gets to release
        ' its window handle and controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
