Partial Public Class F_activa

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
End Class
