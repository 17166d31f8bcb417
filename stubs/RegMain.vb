' Stand-in for MD.Registration.RegMain, the licence check for ChronoTimer's licensed features.
' No licence can be had here, so it refuses every feature.
Namespace Global.MD.Registration
    Public Class RegMain

        Public Enum FeatureStateReturn
            Enable
            Disable
        End Enum

        Public Function FeatureEnable(ByVal FeatureNumber As Integer, ByVal FeatureName As String) As FeatureStateReturn
            Return FeatureStateReturn.Disable
        End Function
    End Class
End Namespace
