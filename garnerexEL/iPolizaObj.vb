''' <summary>
''' Shape that iPolizaFunc works with: an integer ID and a string No.
''' </summary>
Public Interface iPolizaObj
    Property ID() As Int32
    Property No() As String
End Interface
