' Declares the main form's controls as fields on a partial class, so event handlers elsewhere in
' the class can bind to them by name.
Imports System.Xml.XPath
Imports System.Web
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports System.Threading.Thread
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports FastReport
Imports FastReport.Export.Image
Imports FastReport.Math
Imports FastReport.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds components that are not child controls, in the container field the Windows Forms
    ''' designer pattern uses for them.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these fields, and assigning a new object to one
    ''' moves the attached handlers to it.
    ''' </summary>
    Friend WithEvents ToolStripTextBox6 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel14 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents СкидкиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator59 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton36 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator60 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents СменитьМодульToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnTaskFinished As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator61 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These declarations use the short type name, which this file's own Imports list does not
    ''' supply.
    ''' </summary>
    Friend WithEvents СкладToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents АукционыToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents СтатистикаToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ФинансыToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents АдминистрированиеToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Unlike the fields above, this one is not WithEvents, so Handles clauses cannot bind to its
    ''' events.
    ''' </summary>
    Private NativeTabControl1 As frmMain.NativeTabControl
End Class
