' placeholder until the stand-in is written
Namespace PlaceholderDotNetBar
End Namespace
