Namespace Obredex.Enums.Eta
    ''' <summary>
    ''' Which way a code conversion goes: TNU and Eta to the e-document code, KodNo and Obredex
    ''' back to the ERP's code.
    ''' </summary>
    Public Enum BirimTip
        TNU
        Eta
        KodNo
        Obredex
    End Enum
End Namespace
