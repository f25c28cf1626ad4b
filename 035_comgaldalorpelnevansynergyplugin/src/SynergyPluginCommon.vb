Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.common
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.mp.port
Imports com.galdalor.pelnevan.synergy.saf

''' methods within the pluginAPI that the plugin can use to interact with the framework and vice versa

Public Class SynergyPluginCommon
    'reference to the application level license checker.  due to complications with static functions,
    'assemblies that are dynamically loaded at runtime do not run with full trust and cannot cross
    'application boundaries (synergy app to plugin to synergy dialog).  the solution is to instantiate
    'a single instance of the licenseChecker during application load and keep a reference to that
    'instance to plugins and the framework call: synergyLicense.abstractLicense

    Private Shared theLicensingAdapter As com.galdalor.pelnevan.synergy.common.LicensingAdaptor = Nothing
    ''' <summary>
    ''' One adapter shared by the whole process, the framework and every plugin. It is Nothing
    ''' until something assigns it, and get and set are plain reads and writes of a single
    ''' Shared field with no locking. It therefore has to be assigned before any plugin reads
    ''' it.
    ''' </summary>
    Public Shared Property Licensing As com.galdalor.pelnevan.synergy.common.LicensingAdaptor
        Get
            Return theLicensingAdapter
        End Get
        Set(value As com.galdalor.pelnevan.synergy.common.LicensingAdaptor)
            theLicensingAdapter = value
        End Set
    End Property

End Class
