Namespace Enums
End Namespace
