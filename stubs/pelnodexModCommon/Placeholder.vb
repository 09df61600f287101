' placeholder until the stand-in is written
Namespace PlaceholderpelnodexModCommon
End Namespace
