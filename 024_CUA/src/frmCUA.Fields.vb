Imports System
Imports System.IO
Imports DictionaryR.log
Imports com.galdalor.pelnevan.synergy.util
Imports Microsoft.Win32
Imports System.DBNull
Imports System.Linq

Partial Public Class frmCUA
    Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

    ''' <summary>
    ''' In Visual Basic, instance field initializers like this one run after MyBase.New returns, so
    ''' the base constructor can never see these New objects or the non-default starting values
    ''' below.
    ''' </summary>
    Private systemConfiguration As New GaldaLorSystem             'A variable to hold the System information retrieved from the ASUPWrangler
    Private fromAsupSearch As Boolean = True                    'A hack to allow the central content to be controlled.

    'These are the current and partner systems configuration collections.
    Private systemSlots As New Collection
    Private systemAdapters As New Collection
    Private systemPorts As New Collection
    Private systemLoops As New Collection
    Private systemShelves As New Collection
    Private systemDrives As New Collection
    Private partnerSlots As New Collection
    Private partnerAdapters As New Collection
    Private partnerPorts As New Collection
    Private partnerLoops As New Collection
    Private partnerShelves As New Collection
    Private partnerDrives As New Collection

    'These are the slots, shelves, loops, etc that the user will be able to view and edit.
    Private testSlots As New Collection
    ''' <summary>
    ''' Each test set is its own New instance, so until one of these fields is reassigned, editing
    ''' it leaves the matching system and partner sets unchanged.
    ''' </summary>
    Private testAdapters As New Collection
    Private testPorts As New Collection
    Private testLoops As New Collection
    Private testShelves As New Collection
    Private testDrives As New Collection

    'These are variables to hold the count of how many shelves are installed.
    Private FC144Shelf As Int32 = 0
    Private FC300Shelf As Int32 = 0
    Private FC450Shelf As Int32 = 0
    Private SATA500Shelf As Int32 = 0
    Private SATA750Shelf As Int32 = 0
    Private SATA1000Shelf As Int32 = 0

    'These are variables to hold the count of how many cables are to be installed.
    Private SFPtoSFP As Int32 = 0
    Private SFPtoSFP3M As Int32 = 0
    Private SFPOptical As Int32 = 0
    Private LCLCcable As Int32 = 0

    'These are variables to hold the count of how many power cords are to be installed
    Private IECPowerCord As Int32 = 0
    Private UKPowerCord As Int32 = 0
    Private EuropeanPowerCord As Int32 = 0
    Private JapanesePowerCord As Int32 = 0
    Private USPowerCord As Int32 = 0
    Private AustraliaPowerCord As Int32 = 0

    'This is the variable for customer want to buy the rackmount kit.
    Private Rackmountkit As Int32 = 0

    'This is the variable for customer want dual or quad HBA.
    Private dualPortHBA As Int32 = 0
    ''' <summary>
    ''' The counts and their part number strings are separate fields, and the part numbers start as
    ''' empty strings rather than Nothing.
    ''' </summary>
    Private quadPortHBA As Int32 = 0
    Private dualPortHBApn As String = ""
    Private quadPortHBApn As String = ""

    'This will record if we are working with a quote from Synergy.
    Public inSynergy As Boolean = False

    'This will control if we should update the Load Asup searchTextBox with the version for last search.
    Public Searchsysconfigaonly As Boolean = False

    'this variable holds the grid row index for upgrade. Use this variable when you click load button. SO you will populate the GUI with correct row values.
    Private upgradeGridrowindex As Int32 = 0
    ''' <summary>
    ''' These counters all start at zero and are Int32 fields of the form, so they keep their values
    ''' between calls until reassigned.
    ''' </summary>
    Private noofslots As Int32 = 0
    Private unusedSlots As Int32 = 0
    Private noofloops As Int32 = 0
    Private noofports As Int32 = 0
    Private shelfCount As Int32 = 0
    Private portsUsed As Int32 = 0
    Private portsUnused As Int32 = 0
    ''' <summary>
    ''' unusedPorts and portsUnused are two distinct fields, so a value written to one is not
    ''' visible through the other.
    ''' </summary>
    Private unusedPorts As Int32 = 0
    'a collection of systems to hold the multiple systems imported from Asup
    Private systems As New Collection
    ''' <summary>
    ''' The import status is kept as text starting at "no" rather than as a Boolean, so any test of
    ''' it is a string comparison.
    ''' </summary>
    Private importedok As String = "no"
    Private disableautosupport As Boolean = False
    ''' <summary>
    ''' MyBase.New must be the first statement, so the plugin and data are handed to SynergyForm
    ''' before anything else runs, and data defaults to Nothing when omitted. After that the field
    ''' initializers run, and the constructor then sets importTab's image to index 0, the first
    ''' image in the list it draws from.
    ''' </summary>
    Public Sub New(ByVal plugin As com.galdalor.pelnevan.synergy.pluginAPI.SynergyPlugin, Optional ByVal data As com.galdalor.pelnevan.synergy.pluginAPI.MyPortfolioDataRootNode = Nothing)
        MyBase.New(plugin, data)
        importTab.ImageIndex = 0
    End Sub

End Class
