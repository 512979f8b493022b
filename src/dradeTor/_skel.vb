Imports DevExpress.Xpo
Namespace dradeTor
Public Class XPO_BASE
Inherits XPCustomObject
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class articolo
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class cliente
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class tipoCliente
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class appuntamento
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class appuntamentoArticoli
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class azienda
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class staff
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class docRig
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class Produttore
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class fornitore
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class merceologica
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class SalesCategory
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class codiceIVA
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class repartoCassa
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class CodiciABarre
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class inventario
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class ordineTes
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class ordineRig
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class Costanti
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class postazioni
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class SettingRecord
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class sconto
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class promozione
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class promozioneArticolo
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class abbonamento
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class abbonamentoArticoli
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class clienteServizi
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class clienteConto
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class fidelityPunto
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class fidelityTipiMovimento
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class fidelityPremio
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class fidelityPuntiTipoCliente
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class fidelityArticoloScaricato
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
Public Class msgTemplate
Inherits XPO_BASE
Public Sub New(s As Session)
MyBase.New(s)
End Sub
End Class
End Namespace
