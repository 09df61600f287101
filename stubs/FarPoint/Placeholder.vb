' placeholder until the stand-in is written
Namespace PlaceholderFarPoint
End Namespace
