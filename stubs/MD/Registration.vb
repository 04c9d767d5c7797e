' Stand-in licence check for the maker's MD library (MD.Registration): it always refuses.
Namespace MD.Registration

    Public Class RegMain
        Public Enum FeatureStateReturn
            Enable = 0
            Disable = 1
        End Enum

        Public Function FeatureEnable(ByVal featureId As Integer, ByVal featureName As String) As FeatureStateReturn
            Return FeatureStateReturn.Disable
        End Function
    End Class

End Namespace
