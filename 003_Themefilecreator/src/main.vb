' Holds the state of the main form: the WithEvents controls for the sound, color, transparency and
' logon areas, and public fields that record the file chosen for each theme item (a visual style,
' a wallpaper, five icons, fifteen cursors and eighteen sounds). Because main is a partial class,
' these declarations merge with its other parts at compile time, so every method of main reads and
' writes the same fields. The fields carry no logic of their own, and their values are whatever
' other code assigns.
Imports System.ComponentModel
Imports System.IO
Imports System.Security
Imports System.IO.Compression
Imports System.Security.Permissions
Imports System.Resources
Imports Microsoft.Win32
Imports Ionic.Zip
Imports Theme_file_creator.myLib.HelperClass


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class main

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of main bind to these controls' events through Handles clauses, and
    ''' assigning a new instance to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents SoundPanel As System.Windows.Forms.Panel
    Friend WithEvents SX18 As System.Windows.Forms.Button
    Friend WithEvents soundButton18 As System.Windows.Forms.Button
    Friend WithEvents soundbox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    ''' <summary>
    ''' The OpenFileDialog is a component rather than a visible control, but it is declared
    ''' WithEvents like the controls so its events can be handled the same way.
    ''' </summary>
    Friend WithEvents sound18 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sixteen picture boxes, numbered 15 down to 0, are separate fields rather than an array, so
    ''' any code that walks them must name each one.
    ''' </summary>
    Friend WithEvents ColorBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColorBox0 As System.Windows.Forms.PictureBox
    Friend WithEvents lblTransLess As System.Windows.Forms.Label
    Friend WithEvents lblTransMore As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar's Value is an Integer kept within its Minimum and Maximum, so code reading
    ''' TransBar gets a bounded whole number.
    ''' </summary>
    Friend WithEvents TransBar As System.Windows.Forms.TrackBar
    Friend WithEvents transEnable As System.Windows.Forms.CheckBox
    Friend WithEvents AutoColor As System.Windows.Forms.CheckBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents groupLogonNotAvailable As System.Windows.Forms.GroupBox
    Friend WithEvents LblLinkActiveLogon As System.Windows.Forms.LinkLabel
    Friend WithEvents lblInfoXPVista As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents btnActiveLogon As System.Windows.Forms.Button
    Friend WithEvents PanelColor As System.Windows.Forms.Panel
    Friend WithEvents GroupTransparency As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Each file-name field is Nothing until some code assigns it, so code that reads these fields
    ''' must check for Nothing.
    ''' </summary>
    Public msstylesName As String ' msstyle filename
    Public wallpaperName As String ' wallpaper filename
    Public icoFileName1 As String ' icon filename (My Computer)
    Public icoFileName2 As String ' icon filename (User Folder)
    Public icoFileName3 As String ' icon filename (Network)
    Public icoFileName4 As String ' icon filename (Recycle Full)
    Public icoFileName5 As String ' icon filename (Recycle Empty)
    ''' <summary>
    ''' The fifteen cursor slots, numbered 1 to 15, are separate fields like the icon and sound
    ''' slots.
    ''' </summary>
    Public cursorFileName1 As String
    Public cursorFileName2 As String
    Public cursorFileName3 As String
    Public cursorFileName4 As String
    Public cursorFileName5 As String
    Public cursorFileName6 As String
    Public cursorFileName7 As String
    Public cursorFileName8 As String
    Public cursorFileName9 As String
    Public cursorFileName10 As String
    Public cursorFileName11 As String
    Public cursorFileName12 As String
    Public cursorFileName13 As String
    Public cursorFileName14 As String
    Public cursorFileName15 As String
    ''' <summary>
    ''' The eighteen sound slots run from 1 to 18, matching the highest-numbered sound controls
    ''' declared above.
    ''' </summary>
    Public soundFileName1 As String ' sound filename
    Public soundFileName2 As String ' sound filename
    Public soundFileName3 As String ' sound filename
    Public soundFileName4 As String ' sound filename
    Public soundFileName5 As String ' sound filename
    Public soundFileName6 As String ' sound filename
    Public soundFileName7 As String ' sound filename
    Public soundFileName8 As String ' sound filename
    Public soundFileName9 As String ' sound filename
    Public soundFileName10 As String ' sound filename
    Public soundFileName11 As String ' sound filename
    Public soundFileName12 As String ' sound filename
    Public soundFileName13 As String ' sound filename
    Public soundFileName14 As String ' sound filename
    Public soundFileName15 As String ' sound filename
    Public soundFileName16 As String ' sound filename
    Public soundFileName17 As String ' sound filename
    Public soundFileName18 As String ' sound filename
    Public innoPath As String ' innosetup rename file path
    Public colorTheme As String ' colorTheme Name
    Public logonSevenPath As String
    ''' <summary>
    ''' Both flags start as False until assigned.
    ''' </summary>
    Public issiFeature As Boolean
    Public keyFound As Boolean
    Public DTCKey As String

    ''' <summary>
    ''' Being private and not WithEvents, this tooltip is reachable only inside main and raises no
    ''' handled events through this field.
    ''' </summary>
    Private myToolTip As ToolTip

    ''' <summary>
    ''' Like the other public strings, brandName stays Nothing until assigned.
    ''' </summary>
    Public brandName As String
End Class
