''' <summary>
''' Declares a module that holds no members, types or delegates.
''' </summary>
Module GlobalDelegates
End Module
