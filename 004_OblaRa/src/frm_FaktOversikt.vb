''' <summary>
''' Hand-written half of this form; controls and layout live in the designer partial.
''' </summary>
Public Class frm_FaktOversikt

End Class
