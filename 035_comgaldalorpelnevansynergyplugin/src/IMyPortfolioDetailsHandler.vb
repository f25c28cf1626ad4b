Imports System.Windows.Forms
Imports com.galdalor.pelnevan.synergy.bootstrap
Imports com.galdalor.pelnevan.synergy.mp.port
Imports com.galdalor.pelnevan.synergy.saf

''' <summary>
''' Instances come from ISynergyPlugin.getMyPortfolioDetailsHandler, which SynergyPlugin answers
''' with Nothing unless a subclass overrides it. Every member receives the MyPortfolioNode being
''' shown, so an implementation can either keep the node given to setDetailsData or work from
''' the node passed to each call.
''' </summary>
Public Interface IMyPortfolioDetailsHandler
    '''
    '''     IMyPortfolioDetailsHandler
    '''
    '''     Plugins may optionally support showing details data for MyPortfolio.
    '''     In order to do this, this interface is implemented on an object
    '''     instance, and returned from within the plugin's
    '''     getMyPortfolioDetailsHandler() method which is called by the
    '''     framework during normal MyPortfolio Browser population and
    '''     re-population.
    '''
    '''     When a plugin returns an implemented instance of this interface from
    '''     within a node, then that node is displayed summary-type information
    '''     instead of the simple text-only information. This gives plugins
    '''     more freedom in information-presentation within the summary
    '''     view in compliance with the "Data Presentation and Synergy" section
    '''     of the User Experience Design Manifesto.
    '''
    '''     METHODS
    '''
    '''         Function: getDetailsControl
    '''             Returns a UI Control object which is displayed in the place
    '''             of the unimplemented, default MyPortfolio summary browsing
    '''             control. This provides the maximum flexibility.
    '''
    '''         Sub: setDetailsData
    '''             The framework passes to the object's interface the specific
    '''             MyPortfolio Node for which that panel is to be displayed.
    '''             The summary data object will then use that information in
    '''             order to present meaningful summary data to the UI within
    '''             the control displayed.
    '''
    '''         Function: getDetailsIcon
    '''             Called to provide the icon image to the caller which defines
    '''             an approximate image of this particular MyPortfolio detail
    '''             view. This image is used as the tabImage on the action tabs
    '''             and should generally be an image which displays a visualization
    '''             of the node for which data is being requested.
    '''
    ''' 
    ''' NOTES:
    '''     Each MyPortfolio node displayed in a summary is part of a hiearchy.
    '''     A pointer to the node is provided so that the object can ask for
    '''     any node up the tree to any infinite level.
    '''     The root of the hiearchy is a MyPortfolioSummaryData object.
    ''' 
    ''' </summary>

    ''' <summary>
    ''' Returns a control to display in the propBrowserPanel
    ''' </summary>
    ''' <param name="mpNode">the MyPortfolio node object for which this persona
    '''                      object contains data for display</param>
    ''' <returns>The control object to display.  It is the responsibility of the
    '''          framework to display this control.</returns>
    Function getDetailsControl(ByVal mpNode As MyPortfolioNode) As Control

    '''
    ''' Information about the overall context is provided but everything required
    ''' to display a summary view must be contained within the data provided
    ''' and in the mpNode.
    '''
    Function getDetailsIcon(ByVal mpNode As MyPortfolioNode) As Image

    '''
    ''' Called with the specific summary data for the display object in an
    '''     object initialization-fashion.
    '''
    Sub setDetailsData(ByVal mpNode As MyPortfolioNode)
End Interface
