' Supplies the localization service through a single factory method.
Imports EvvaLin.Interfaces.Localization

Public Interface IServiceFactory
    Function GetLocalizationService() As ILocalizationService
End Interface
