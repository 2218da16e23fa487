Namespace SownloaderAudioEngine
#If Not Release Then
#Region "Variables"
#End Region

#Region "Interfaces"
#End Region

#Region "Engine"
#End Region

#End If
End Namespace
