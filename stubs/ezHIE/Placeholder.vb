' placeholder until the stand-in is written
Namespace PlaceholderezHIE
End Namespace
