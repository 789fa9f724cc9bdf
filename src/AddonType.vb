''' <summary>
''' List of addon types, allows for multiple installations on same computer
''' </summary>
''' <remarks></remarks>
Public Enum AddonType
   ''' <summary>
   ''' Members number from zero in order, so inserting one renumbers those after it.
   ''' </summary>
   EMSMAGICIAN
   SMARTDFM
   PCBNAVIGATOR
   LAYERORGANIZER
   PANELIZER
   QUICKDFM
   ThreeDAssembly
End Enum
