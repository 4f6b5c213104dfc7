' The e-despatch operations of the integrator stand-in (contract SIrsaliyeGartevia.IDespatchIntegration).
Imports BelreZo.SIrsaliyeGartevia

Public Class IrsaliyeServisi
    ReadOnly D As Durum

    Sub New(d As Durum)
        Me.D = d
    End Sub
End Class
