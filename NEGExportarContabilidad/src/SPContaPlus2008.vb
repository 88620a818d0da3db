' Exportación a ContaPlus 2008: 011 la crea y no la usa (su pantalla exporta a STI Gest y a Visual Conta); sin miembros.
Public Class SPContaPlus2008

End Class
