''' <summary>
''' JPG colour setting, stored in My.Settings.S_JPGColor: 0 for colour, 1 for grayscale.
''' </summary>
Enum ColorDepth
  Color = 0
  Gray = 1
End Enum
