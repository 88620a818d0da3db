' Declares three enumerations nested in FormFicha: one of size levels with aliases, and two
' separate Editar/Nuevo state types.
Imports System.Windows.Forms.Control
Imports NEGFichas
Imports NEGConversiones
Imports CSDagregar.defs.tiposvarios
Imports System.windows.Forms
Imports NEGInforme.Informes
Imports NEGGeneral.defGastos
Imports CSDValidador


#Region "Grid"

Partial Public Class FormFicha
   Inherits Form

#Region "Definiciones"


   Enum TipoEspacio
      Ocultar '0
      Reducido '1
      Estandar '2
      Doble '3
      Triple '4
      Cuadrúple '5
      Quintuple '6
      MuyPequeño '7
      VENTANA '8: deja la distancia del diseñador
      ''' <summary>
      ''' Aliases reuse the value of the member they name, so Mediano equals Doble (3), and Grande
      ''' and Alto both equal Triple (4).
      ''' </summary>
      Ninguno = Ocultar
      Pequeño = Reducido
      Mediano = Doble
      Grande = Triple
      MuyGrande = Cuadrúple
      Alto = Triple
   End Enum


   Enum tipestadoPrincipal
      Editar '0
      Nuevo '1
      ''' <summary>
      ''' Alternate names for 0 and 1.
      ''' </summary>
      pmodificar = Editar
      paniadir = Nuevo
   End Enum





   ''' <summary>
   ''' Same values as tipestadoPrincipal but a distinct type.
   ''' </summary>
   Enum tipestadoRelacion

      Editar '0
      Nuevo '1

   End Enum

#End Region

End Class
#End Region
