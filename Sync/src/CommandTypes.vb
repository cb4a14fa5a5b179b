Imports System.ComponentModel

Public Enum CommandTypes

  ''' <summary>
  ''' Android Debug Bridge
  ''' </summary>
  <Description("ADB (Android Debug Bridge)")>
  <Browsable(False)>
  ADB = 0

  ''' <summary>
  ''' MTP es un método de comunicación diferente a ADB que se usa especialmente
  ''' para el intercambio de archivos de medios digitales.
  ''' </summary>
  <Description("MTP (Media Transfer Protocol / Multimedia)")>
  MTP = 1

End Enum
