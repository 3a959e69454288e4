<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_activa
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents wozwaarde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ondergrond As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents belegging As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ingebruik_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Middelah As System.Windows.Forms.TextBox
    Friend WithEvents ME_hisafs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MEkostenplaatsen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MElokaties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents groepah As System.Windows.Forms.TextBox
    Friend WithEvents invesah As System.Windows.Forms.TextBox
    Friend WithEvents Lmiddel As System.Windows.Forms.Label
    Friend WithEvents Lgroep As System.Windows.Forms.Label
    Friend WithEvents Linvestering As System.Windows.Forms.Label

    ''' <summary>
    ''' These three fields have no As clause, so they are typed Object, not String, even though they
    ''' start as an empty string. Option Infer does not apply to fields. They compile only with
    ''' Option Strict Off, and any code that reads them uses late binding.
    ''' </summary>
    Friend By_id = ""
    Friend titel = ""
    Friend add_volgende = ""
    ''' <summary>
    ''' Friend fields can be read and set by any code in the same assembly, including other forms,
    ''' before or after this form is shown.
    ''' </summary>
    Friend overzicht As String = ""
    ''' <summary>
    ''' naam_org, groepfilter, middelfilter and jaarfilter start as Nothing, unlike the fields above
    ''' that start as an empty string. Calling a member such as Length or Trim on them throws until
    ''' they are assigned. The VB = operator still treats Nothing as equal to an empty string.
    ''' </summary>
    Friend naam_org As String
    Friend selectiejaar As String = ""
    Friend groepfilter As String
    Friend middelfilter As String
    Friend jaarfilter As String

    ''' <summary>
    ''' InitializeComponent must run before anything else in this constructor. Until it does, every
    ''' WithEvents control, adapter and binding source field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call. On the finalizer
        ' path disposing is False, and the managed objects it holds may already have been
        ' finalized. components can be Nothing when no designer component registered with it,
        ' which is why it is checked first.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not components existed, so the form's window handle and
        ' child controls are always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
