' Stand-in for Xceed.Zip.DiskRequiredAction: what a DiskRequired handler asks the library to do.
Namespace Xceed.Zip
    Public Enum DiskRequiredAction
        Fail = 0
        [Continue] = 1
    End Enum
End Namespace
