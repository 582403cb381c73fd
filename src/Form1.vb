' Declares the main window's part of a designer-generated partial form class: its controls, fixed
' application text, XML file path fields and OleDb data objects, plus the constructor and the
' Dispose override. Field initializers run first, so the text fields and DS1 already hold their
' values when the constructor body starts. The constructor then calls InitializeComponent, and
' every control field stays Nothing until that call returns. The connection, adapter and path
' fields start as Nothing, and nothing in this part assigns them.
Imports System
Imports System.Data
Imports System.Data.OleDb

Imports Microsoft.Win32
Imports System.Xml
Imports System.IO


Imports System.Security

Imports System.Math
Imports System.Media

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of the class attach to these controls' events through a Handles
    ''' clause, and those handlers follow the field if it is ever reassigned to another control.
    ''' </summary>
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SwatchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NameBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HTMLBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RGBBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents HSVBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EditButton1 As System.Windows.Forms.Button
    Friend WithEvents DeleteButton1 As System.Windows.Forms.Button
    Friend WithEvents TSecsBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusT2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusT3 As System.Windows.Forms.Timer
    Friend WithEvents ColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorsShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorsHideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorsDeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorsClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ColorsFollowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorsNotFollowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddButton1 As System.Windows.Forms.Button
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowColorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FileCopyT1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DownloadDataFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel

    'app info
    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "SwatchAble"
    Public AppTitle As String = "SwatchAble"
    Public AppVersion As String = "1.0.0b"
    Public AppCopyright As String = "2012 © BelteZo"
    ''' <summary>
    ''' Built from AppTitle's value at construction, so it needs AppTitle declared above it because
    ''' initializers run in declaration order; here it yields "SwatchAble lets you create swatch
    ''' collections of your own straight out of pictures."
    ''' </summary>
    Public AppDescription As String = AppTitle + " lets you create swatch collections of your own straight out of pictures."

    'xml-file-paths
    Public settingsxml0 As String
    ''' <summary>
    ''' Like settingsxml0 and myPath, this stays Nothing until some other member assigns it.
    ''' </summary>
    Public settingsxml1 As String
    Public myPath As String

    'xml-db variables
    Public MyConnection As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' The adapter and MyConnection both start as Nothing, so any member using them must first
    ''' check or assign them.
    ''' </summary>
    Private MyAdapter1 As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Created eagerly, so DS1 is never Nothing, even before any data is loaded into it.
    ''' </summary>
    Private DS1 As DataSet = New DataSet()

    Private cFollow As Boolean = False

    ''' <summary>
    ''' Any code placed before InitializeComponent would see every control field as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form releases its own resources even if disposing the
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), and only
            ' when the designer actually created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
