Namespace SownloaderEventArgs
#If Not Release Then

#Region "Audio Engine"
#End Region

#Region "Tag"
#End Region

#Region "Native Environment"
#End Region

#Region "Core Engine"
#End Region

#End If
End Namespace
