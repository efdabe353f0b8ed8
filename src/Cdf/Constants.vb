' Holds the fixed strings used for cdf attributes, component types, defaults and choice lists,
' grouped into nested classes by component or attribute group, along with three small enums.
' Almost every member is a Const. A Const's text is compiled into each caller, so callers must be
' rebuilt to see a change. The few Shared String arrays are built at run time from those Consts.
' The same key often appears in several classes, such as "Layout", "Table" and "Field", and some
' copies carry the InternalUse: prefix, so the class a value comes from matters. Nothing here
' keeps paired values, such as a String default and its Integer twin, equal to each other.
Imports System.Web.UI

Imports BaseClasses.Utils.StringUtils

Namespace Cdf

	''' <summary>
	''' The outer class holds only enums, Consts and nested classes, so callers reach everything
	''' through the type name, as in Constants.RichTextEditor.RTEWidth, without creating an
	''' instance.
	''' </summary>
	Public Class Constants

        ' Summary:
        '     Specifies values indicating whether a codegen-time specification has designer
        '     defaults.
        <Serializable()>
        Public Enum CalledFrom
            ''' <summary>
            ''' Irrelevant takes the implicit value 0 and Deployment the value 1, so a CalledFrom
            ''' variable that is never assigned reads as Irrelevant.
            ''' </summary>
            Irrelevant
            Deployment
        End Enum	'CalledFrom

        ' Summary:
        '     Specifies values indicating whether a some code generation-time specification
        '	  values can be boolean
        <Serializable()>
        Public Enum BoolEnum
            ''' <summary>
            ''' Yes takes the implicit value 0 and No the value 1, the opposite of the Boolean
            ''' mapping where False is 0. CBool(BoolEnum.Yes) is therefore False, and an unassigned
            ''' BoolEnum variable reads as Yes.
            ''' </summary>
            Yes
            No
        End Enum	'BoolEnum

        ' Summary:
        '     Specifies sizes
        <Serializable()>
        Public Enum DeviceSizeEnum
            ''' <summary>
            ''' The explicit values keep Small &lt; Medium &lt; Large when compared as numbers. The
            ''' names match the DeviceSize string class for Small and Large, so
            ''' DeviceSizeEnum.Large.ToString() gives "Large", but Medium has no string counterpart
            ''' there.
            ''' </summary>
            Small = 0
            Medium = 1
            Large = 2
        End Enum	'DeviceSize

		''' <summary>
		''' Member names and stored values differ: the client role is stored as "Consumer" and the
		''' server role as "Provider", so code must use these constants rather than the identifiers'
		''' wording.
		''' </summary>
		Public Const ClientRestfulApplication As String = "Consumer"
		Public Const ServerRestfulApplication As String = "Provider"

		''' <summary>
		''' As a Const, this string is copied into every assembly that references it when that
		''' assembly is compiled, so a change here reaches callers only after they are rebuilt.
		''' </summary>
		Public Const IsdNamespace As String = "http://www.galvavik.com/designer"

		' Attributes in a cdf default are normally are generated at codegen.  However, there 
		' are special cases where an attribute needs to be left unspecified in the page cdf file, 
		' yet we want code gen or what ever to know that the default is set to null.  In such cases,
		' the default needs to be preceded by this value. 
		' NonPassthroughPrefix identifies a cdf attribute as:
		'
		'	1. Pass-through (leave alone .. possibly read whats there, write anything to override)
		'		shortcut is to make this function return key
		'   2. Internal (internal use only... never write out)
		'		shortcut is to make this function return ""
		'	3. Non-passthroughl don't bother looking at what is in page... just use what is in CDF, but
		'		don't attempt to write anything out
		'		shortcut is to make this function return a other-than-key and other-than ""
		Public Const NonPassthroughPrefix As String = "InternalUse:"

        ''' <summary>
        ''' The first value repeats its own member name, whereas the other two hold complete
        ''' sentences.
        ''' </summary>
        Public Class Exceptions
            Public Const FailedOpeningReadOnlyAppInfo As String = "FailedOpeningReadOnlyAppInfo"
            Public Const FailedDeletingReadOnlyCodeFiles As String = "Unable to change application code language."
            Public Const FailedDeletingReadOnlyFiles As String = "Unable to delete application files."
        End Class

        ''' <summary>
        ''' The values are title-case phrases with spaces rather than identifiers, so each member's
        ''' name and its text differ.
        ''' </summary>
        Public Class HelpConstants
            Public Const ConfigureApplication As String = "Configure Application"
            Public Const CongigureRESTfulApplication As String = "Configure RESTful API Application"
            Public Const NewApplicationOptions As String = "New Application and New Pages Options"
            Public Const NewPageAndPanelOptions As String = "New Page and Panel Configuration Options"
            Public Const DeploymentTitleRESTful As String = "RESTful application settings"
            Public Const DeploymentTitleAndroid As String = "Configure Android Application"
            Public Const DeploymentTitleiOS As String = "Configure Apple iOS Application"
        End Class

        ''' <summary>
        ''' This class mixes attribute names, such as RTEWidth, with their defaults, which are named
        ''' with Value or DefaultValue. Several defaults appear twice, once as a String and once as
        ''' an Integer, and both forms have to be edited together because nothing links them.
        ''' </summary>
        Public Class RichTextEditor
            Public Const Editor = "Editor"
            ''' <summary>
            ''' DefaultEditor holds the same text as RTETypeHTMLEditorValue but is a separate
            ''' literal, so changing one leaves the other unchanged.
            ''' </summary>
            Public Const DefaultEditor = "HTML Editor"
            Public Const RTELanguage = "Language"
            Public Const RTELanguageDefaultValue = "en"
            Public Const RTELanguageDirection = "LanguageDirection"
            ''' <summary>
            ''' This default belongs with the RTELanguageDirection key just above it, and the member
            ''' must be referenced by the name exactly as written.
            ''' </summary>
            Public Const RETLanguageDirectionDefaultValue = "ltr"
            Public Const RTEHTMLEncode = "HTMLEncodeValue"
            Public Const RTEHTMLEncodeDefault = "RTEHTMLEncodeDefault"
            Public Const RTEHTMLEncodeDefaultValue = "False"

            ''' <summary>
            ''' RTEType is the attribute name, and the constants after it are editor type names that
            ''' serve as its values.
            ''' </summary>
            Public Const RTEType = "RichTextEditorType"
            Public Const RTEDefaultValue = "Default"
            Public Const RTETypeFCKEditorValue = "FCKEditor"
            Public Const RTETypeHTMLEditorValue = "HTML Editor"
            Public Const RTETypeCuteEditorValue = "Cute Editor"
            Public Const RTETypeCKEditorValue = "CKEditor"
            Public Const RTETypeASPMultilineValue = "ASP Multi-line"
            ''' <summary>
            ''' This Shared array is filled once, when the class's shared fields are initialized.
            ''' Its first element is RTETypeHTMLEditorValue, which is also RTETypeDefaultValue on
            ''' the next line, so the default sits at index 0.
            ''' </summary>
            Public Shared RTETypeValueList() As String = {RTETypeHTMLEditorValue, RTETypeASPMultilineValue, RTETypeCuteEditorValue, RTETypeCKEditorValue}
            Public Const RTETypeDefaultValue = RTETypeHTMLEditorValue

            ''' <summary>
            ''' RTEShowAsDefault points at the first of the two options, and RTEShowAs lists them in
            ''' that same order, so the default is index 0 of the array.
            ''' </summary>
            Public Const RTEShowAsRichText = "Rich text"
            Public Const RTEShowAsHTMLSource = "HTML source"
            Public Const RTEShowAsDefault = RTEShowAsRichText
            Public Shared RTEShowAs() As String = {RTEShowAsRichText, RTEShowAsHTMLSource}
            Public Const RTEWidth = "RichTextEditorWidth"
            Public Const RTEHeight = "RichTextEditorHeight"

            ''' <summary>
            ''' Unlike the RTE-prefixed keys, these hold plain attribute names; HTMLEWidth has the
            ''' same text as FieldValueAttributes.Width.
            ''' </summary>
            Public Const HTMLEWidth = "Width"
            Public Const HTMLEHeight = "Height"

            ''' <summary>
            ''' These are the record-panel defaults. The String and Integer forms must agree: "640"
            ''' and 640 for width, and "350" and 350 for height.
            ''' </summary>
            Public Const RTERecordDefaultWidth = "RichTextEditorRecordDefaultWidth"
            Public Const RTERecordWidthDefaultValue = "640"
            Public Const RTERecordWidthDefaultValueInteger = 640
            Public Const RTERecordDefaultHeight = "RichTextEditorRecordDefaultHeight"
            Public Const RTERecordHeightDefaultValue = "350"
            Public Const RTERecordHeightDefaultValueInteger = 350

            ''' <summary>
            ''' This integer has no String twin and no attribute name, unlike RTEThreshold and
            ''' RTEHTMLThreshold further down, which both default to 500.
            ''' </summary>
            Public Const RTEToolbarswitchThreshholdInteger = 600

            ''' <summary>
            ''' RTEShowToolbar stores the long form "RichTextEditorShowToolbar", while the record
            ''' and table variants store the short RTE prefix, so the three keys cannot be built
            ''' from one pattern.
            ''' </summary>
            Public Const RTEShowToolbar = "RichTextEditorShowToolbar"
            Public Const RTEShowRecordToolbar = "RTEShowRecordToolbar"
            Public Const RTEShowTableToolbar = "RTEShowTableToolbar"

            ''' <summary>
            ''' These defaults are the words "Yes" and "No", the same as the BoolEnum member names,
            ''' rather than the "True" or "False" used by RTEHTMLEncodeDefaultValue.
            ''' </summary>
            Public Const RTEShowRecordToolbarDefaultValue = "Yes"
            Public Const RTEShowTableToolbarDefaultValue = "No"

            ''' <summary>
            ''' These table-panel defaults are smaller than the record ones: 355 by 200 against 640
            ''' by 350. Here too the String and Integer forms must match.
            ''' </summary>
            Public Const RTETableDefaultWidth = "RichTextEditorTableDefaultWidth"
            Public Const RTETableWidthDefaultValue = "355"
            Public Const RTETableWidthDefaultValueInteger = 355
            Public Const RTETableDefaultHeight = "RichTextEditorTableDefaultHeight"
            Public Const RTETableHeightDefaultValue = "200"
            Public Const RTETableHeightDefaultValueInteger = 200

            ''' <summary>
            ''' This default is stored only as a String, with no Integer twin as the record and
            ''' table sizes have.
            ''' </summary>
            Public Const RTEAspDefaultHeight As String = "RTEAspDefaultHeight"
            Public Const RTEAspDefaultHeightValue As String = "6"


            ''' <summary>
            ''' The bounds are key and value pairs listed out of order, with a max height value
            ''' appearing before its own key, so match each Value to its key by name, not by
            ''' position. Both default sizes fall inside them: widths 640 and 355 lie within 280 to
            ''' 1920, and heights 350 and 200 lie within 150 to 1280.
            ''' </summary>
            Public Const RTEMaxWidth As String = "RTEMaxWidth"
            Public Const RTEMaxWidthValue As String = "1920"

            Public Const RTEMinWidth As String = "RTEMinWidth"
            Public Const RTEMaxHeightValue As String = "1280"
            Public Const RTEMaxHeight As String = "RTEMaxHeight"
            Public Const RTEMinWidthValue As String = "280"
            Public Const RTEMinHeight As String = "RTEMinHeight"
            Public Const RTEMinHeightValue As String = "150"
            Public Const RTEThreshold As String = "RTEThreshold"

            ''' <summary>
            ''' RTEThreshold and RTEHTMLThreshold are separate keys that both default to 500, each
            ''' in String and Integer form, so changing one default does not change the other.
            ''' </summary>
            Public Const RTEThresholdValue As String = "500"
            Public Const RTEThresholdValueInteger As Integer = 500


            Public Const RTEHTMLThreshold As String = "RTEHTMLThreshold"
            Public Const RTEHTMLThresholdValueInteger As Integer = 500
            Public Const RTEHTMLThresholdValue As String = "500"

            ''' <summary>
            ''' The panel type values "Record" and "Table" have the same text as
            ''' ComponentType.Record and ComponentType.Table.
            ''' </summary>
            Public Const RTEPanelType = "RichTextEditorPanelType"
            Public Const RTEPanelTypeRecordValue = "Record"
            Public Const RTEPanelTypeTableValue = "Table"

            Public Const RTEConfigFile = "RichTextEditorConfigFile"
            Public Const RTEConfigFileDefaultValue = ""
        End Class

        Public Class ChartTypes
            ''' <summary>
            ''' The member names are upper case but the stored values are title case; for example,
            ''' PIE holds "Pie".
            ''' </summary>
            Public Const PIE As String = "Pie"
            Public Const LINE As String = "Line"
            Public Const COLUMN As String = "Column"
            Public Const BAR As String = "Bar"
        End Class

        Public Class ChartsConstants
            Public Const PercentageOfTotal As String = "Percentage of total"
            Public Const AbsoluteValues As String = "Absolute values"
            ''' <summary>
            ''' The sort values are stored as "Descending" for LargestFirst and "Ascending" for
            ''' SmallestFirst. NothingInside stores the text "Nothing", which here is just a string,
            ''' not the Visual Basic keyword.
            ''' </summary>
            Public Const LargestFirst As String = "Descending"
            Public Const SmallestFirst As String = "Ascending"
            Public Const LabelInsideBar As String = "Label inside bar"
            Public Const ValueAtBarEnd As String = "Value at bar end"
            Public Const NothingInside As String = "Nothing"
            Public Const DefaultValue As String = "Default"
        End Class

        Public Class SignInConstants
			''' <summary>
			''' Each BoolEnum constant has a Boolean twin below with the same meaning, with Yes
			''' pairing with True. All four settings default to on, and a changed default has to be
			''' changed in both places.
			''' </summary>
			Public Const ShowAutoSignInCheckBoxDefault As BoolEnum = BoolEnum.Yes
			Public Const ShowRememberUserCheckBox As BoolEnum = BoolEnum.Yes
			Public Const ShowRememberPasswordCheckBox As BoolEnum = BoolEnum.Yes
			Public Const ShowUserSignInStatus As BoolEnum = BoolEnum.Yes

			Public Const ShowAutoSignInCheckBoxDefaultBoolean As Boolean = True
			Public Const ShowRememberUserCheckBoxBoolean As Boolean = True
			Public Const ShowRememberPasswordCheckBoxBoolean As Boolean = True
			Public Const ShowUserSignInStatusBoolean As Boolean = True
		End Class

        ' Summary:
        '     Class containing constants for ComponentType attribute.

        Public Class ComponentType
            ''' <summary>
            ''' Nearly every value equals its member name. The exceptions are the master page
            ''' entries further down, whose values are layout words such as "HorizontalMenu" for
            ''' MasterPageHori.
            ''' </summary>
            Public Const Page As String = "Page"
            Public Const Group As String = "Group"
            Public Const ItemTemplate As String = "ItemTemplate"
            Public Const Template As String = "Template"
            Public Const ImageButton As String = "ImageButton"
            Public Const LinkButton As String = "LinkButton"
            Public Const PushButton As String = "PushButton"
            Public Const Any As String = "Any"
            Public Const Button As String = "Button"
            Public Const Footer As String = "Footer"
            Public Const Header As String = "Header"
            ''' <summary>
            ''' Menu and MultiLevelMenu have the same text as MenuType.Menu and
            ''' MenuType.MultiLevelMenu, so a value matches members of both classes.
            ''' </summary>
            Public Const Menu As String = "Menu"
            Public Const MultiLevelMenu As String = "MultiLevelMenu"
            Public Const Pagination As String = "Pagination"
            Public Const DatePagination As String = "DatePagination"
            Public Const PagingControl As String = "PagingControl"
            Public Const RangeFilter As String = "RangeFilter"
            Public Const Search As String = "Search"
            Public Const Table As String = "Table"
            Public Const UserControl As String = "UserControl"
            Public Const Master As String = "Master"
            Public Const SharePointDefault As String = "SharePointDefault"
            Public Const SharePointNested As String = "SharePointNested"
            Public Const DotNet As String = "DotNet"
            Public Const DataSource As String = "DataSource"
            Public Const FieldValue As String = "FieldValue"
            Public Const CategoryFilter As String = "CategoryFilter"
            Public Const DateFilter As String = "DateFilter"
            Public Const FieldFilter As String = "FieldFilter"
            Public Const FieldLabel As String = "FieldLabel"
            Public Const FieldSort As String = "FieldSort"
            Public Const SearchFilter As String = "SearchFilter"
            Public Const Html As String = "Html"
            Public Const HyperLink As String = "HyperLink"
            Public Const Image As String = "Image"
            Public Const Label As String = "Label"
            Public Const Panel As String = "Panel"
            Public Const Literal As String = "Literal"
            Public Const Text As String = "Text"
            Public Const TextBox As String = "TextBox"
            Public Const FileUpload As String = "FileUpload"
            Public Const FileDownload As String = "FileDownload"
            Public Const Record As String = "Record"
            Public Const OrderSort As String = "OrderSort"
            Public Const FieldStatistic As String = "FieldStatistic"
            Public Const Selection As String = "Selection"
            Public Const TableStatistic As String = "TableStatistic"
            Public Const ParameterBinding As String = "ParameterBinding"
            Public Const TabContainer As String = "TabContainer"
            Public Const TabPanel As String = "TabPanel"
            Public Const UpdatePanel As String = "UpdatePanel"
            Public Const Aspx As String = "Aspx"
            Public Const MasterPageHori As String = "HorizontalMenu"            ' regular old master page
            Public Const MasterPageVerti As String = "VerticalMenu"         ' regular old master page
            Public Const MasterPageMobile As String = "Mobile"                  ' regular old master page
            ''' <summary>
            ''' This value is the same text as a member declared earlier in this class, so a
            ''' comparison against either member matches the same string, and the two cannot be told
            ''' apart by value alone.
            ''' </summary>
            Public Const MasterPageSP As String = "SharePointDefault"
            Public Const MasterPageSPMobile As String = "SharePointMobile"              ' sharepoint old master page
            Public Const MasterPageSPBasic As String = "SharePointBasic"								' sp basic
            Public Const MasterpageSPFull As String = "SharePointFull"								' sp Full
            Public Const MasterpageSPBlank As String = "SharePointBlank"								' sp blank
            ''' <summary>
            ''' Blank, Popup, BlankMobile, Email and Print are stored as plain words. Blank is also
            ''' the text of LayoutTypeConstansForImageToolTip.Blank.
            ''' </summary>
            Public Const MasterPageBlank As String = "Blank"
            Public Const MasterPagePopup As String = "Popup"
            Public Const MasterPageBlankMobile As String = "BlankMobile"
            Public Const MasterPageEmail As String = "Email"
            Public Const MasterPagePrint As String = "Print"
            Public Const CustomControl As String = "CustomControl"
        End Class

		' Summary:
		'     Class containing constants for PageContent
		Public Class PageContent
			Public Const PageContent_PageContent As String = "PageContent"
			Public Const PageContent_PlaceHolderMain As String = "PlaceHolderMain"
			Public Const PageContent_PlaceHolderPageTitle As String = "PlaceHolderPageTitle"
			Public Const PageContent_PlaceHolderFormatDetection As String = "FormatDetection"

			''' <summary>
			''' Each constant ending in _Tag is followed by the _Content markup for it. This tag has
			''' two alternative contents that differ only in the element name, ScriptManager versus
			''' ToolkitScriptManager. Their ID and every flag are the same, so switching between
			''' them keeps the scriptManager1 identifier.
			''' </summary>
			Public Const Page_ScriptManager_Tag As String = "PlaceHolderScriptManager"
			''' <summary>
			''' The markup is stored with its angle brackets written as entity references rather
			''' than literal characters. The doubled quotes are how Visual Basic writes a quote
			''' inside a string literal.
			''' </summary>
			Public Const Page_ScriptManager_Content As String = "&amp;lt;asp:ScriptManager ID=""scriptManager1"" runat=""server"" EnablePartialRendering=""True"" EnablePageMethods=""True"" EnableScriptGlobalization=""True"" EnableScriptLocalization=""True"" /&amp;gt;"
			Public Const Page_ToolkitScriptManager_Content As String = "&amp;lt;asp:ToolkitScriptManager ID=""scriptManager1"" runat=""server"" EnablePartialRendering=""True"" EnablePageMethods=""True"" EnableScriptGlobalization=""True"" EnableScriptLocalization=""True"" /&amp;gt;"
			Public Const Page_ScriptMobile_Tag As String = "PlaceHolderScriptMobile"
			Public Const Page_ScriptMobile_Content As String = ""
			Public Const Page_BrowserLocation_Tag As String = "PlaceHolderBrowserLocation"
			''' <summary>
			''' The value is joined at compile time from constant pieces with ControlChars.NewLine,
			''' giving six lines. The first is a hidden input whose name and id are both
			''' isd_geo_location, and whose value comes from a server-side call to
			''' BaseFormulaUtils.GetBrowserLocationForHiddenField. It is followed by a script block
			''' that calls ISD_GeolocationInit inside HTML comment markers.
			''' </summary>
			Public Const Page_BrowserLocation_Content As String = "&amp;lt;input type=""hidden"" name=""isd_geo_location"" id=""isd_geo_location"" value=""&amp;lt;%= BaseFormulaUtils.GetBrowserLocationForHiddenField() %&amp;gt;"" /&amp;gt;" & ControlChars.NewLine & _
				"&amp;lt;script type=""text/javascript""&amp;gt;" & ControlChars.NewLine & _
				"&amp;lt;!--" & ControlChars.NewLine & _
				"ISD_GeolocationInit();" & ControlChars.NewLine & _
				"//--&amp;gt;" & ControlChars.NewLine & _
				"&amp;lt;/script&amp;gt;"
		End Class

        ' Summary:
        '     Class containing constants for valid FieldValue types.
        Public Class FieldValueType
            ''' <summary>
            ''' Each value equals its member name. Several of them, such as TextBox, Label, Image
            ''' and HyperLink, have the same text as ComponentType members of the same name.
            ''' </summary>
            Public Const CheckBox As String = "CheckBox"
            Public Const DropDownList As String = "DropDownList"
            Public Const OrderSort As String = "OrderSort"
            Public Const FileUpload As String = "FileUpload"
            Public Const Label As String = "Label"
            Public Const ListBox As String = "ListBox"
            Public Const Literal As String = "Literal"
            Public Const RadioButtonList As String = "RadioButtonList"
            Public Const QuickSelector As String = "QuickSelector"
            Public Const TextBox As String = "TextBox"
            Public Const Image As String = "Image"
            Public Const ImageButton As String = "ImageButton"
            Public Const LinkButton As String = "LinkButton"
            Public Const PushButton As String = "PushButton"
            Public Const HyperLink As String = "HyperLink"
            Public Const Editable As String = "Editable"
            Public Const NonEditable As String = "NonEditable"
        End Class


        ' Summary:
        '     Class containing Values(types) for DatePagination SubType attribute.
        Public Class PaginationType
            ''' <summary>
            ''' Each value equals its member name. CurrentPage has the same text as
            ''' FieldStatisticScope.CurrentPage.
            ''' </summary>
            Public Const CurrentPage As String = "CurrentPage"
            Public Const FirstItem As String = "FirstItem"
            Public Const FirstPage As String = "FirstPage"
            Public Const LastItem As String = "LastItem"
            Public Const LastPage As String = "LastPage"
            Public Const NextPage As String = "NextPage"
            Public Const PageSize As String = "PageSize"
            Public Const PreviousPage As String = "PreviousPage"
            Public Const TotalItems As String = "TotalItems"
            Public Const TotalPages As String = "TotalPages"
        End Class

        ' Summary:
        '     Class containing constants for DeviceSize general attribute.

        Public Class DeviceSize
            ''' <summary>
            ''' Only Small and Large exist here, although DeviceSizeEnum also has Medium. A
            ''' DeviceSizeEnum name converted with ToString matches these constants only for Small
            ''' and Large.
            ''' </summary>
            Public Const Small As String = "Small"
            Public Const Large As String = "Large"
        End Class


        ' Summary:
        '     Class containing constants for Menu component general attribute.

        Public Class MenuType
            Public Const Menu As String = "Menu"
            Public Const MultiLevelMenu As String = "MultiLevelMenu"
        End Class

        ' Summary:
        '     Class containing constants for FieldStatistic  attribute.
        Public Class FieldStatisticType
            ''' <summary>
            ''' Sum is the one statistic type defined in this file, and
            ''' FieldStatisticAttributes.FieldStatisticType is the key stored alongside it.
            ''' </summary>
            Public Const Sum As String = "Sum"
        End Class

        ' Summary:
        '     Class containing constants for Scope.
        Public Class FieldStatisticScope
            Public Const AllPages As String = "AllPages"
            Public Const CurrentPage As String = "CurrentPage"
        End Class

        ' Summary:
        '     Class containing constants for common attributes.

        Public Class CommonAttributes
            ''' <summary>
            ''' These keys are shared by many components. Layout appears again with the same text in
            ''' UseAttributes, ButtonAttributes, HeaderAttributes, FooterAttributes and
            ''' PaginationAttributes.
            ''' </summary>
            Public Const Name As String = "Name"
            Public Const DisplayName As String = "DisplayName"
            Public Const Type As String = "Type"
            Public Const SubType As String = "SubType"
            Public Const PanelStyle As String = "PanelStyle"
            Public Const Description As String = "Description"
            Public Const Layout As String = "Layout"
            Public Const RequiredRoles As String = "RequiredRoles"
            Public Const Substitutions As String = "Substitutions"
            Public Const InsideControl As String = "InsideControl"
            Public Const ControlClass As String = "ControlClass"
            Public Const InsideItemTemplate As String = "InsideItemTemplate"
            Public Const ParentControlName As String = "ParentControlName"
        End Class

        ' Summary:
        '     Class containing constants for self attributes.

        Public Class SelfAttributes
            Public Const GenerateDirectory As String = "GenerateDirectory"
            Public Const DeviceSize As String = "DeviceSize"
            Public Const GenClassInterfaces As String = "GenClassInterfaces"
            Public Const GenClassConstructorCode As String = "GenClassConstructorCode"
            Public Const GenClassCustomCode As String = "GenClassCustomCode"
            ''' <summary>
            ''' The value is the Visual Basic keyword ReadOnly, and the member has a different name.
            ''' A keyword used as a member name has to be bracketed, as [Operator] is in
            ''' FieldFilterAttributes.
            ''' </summary>
            Public Const CdfReadOnly As String = "ReadOnly"
            Public Const LoginRequired As String = "LoginRequired"
            Public Const CheckSum As String = "CheckSum"
            Public Const RootLayout As String = "RootLayout"
            Public Const MasterLayout As String = "MasterLayout"
            Public Const TopMasterLayout As String = "TopMasterLayout"
            Public Const PopupMasterLayout As String = "PopupMasterLayout"
            Public Const NewWindowMasterLayout As String = "NewWindowMasterLayout"
            Public Const MenuType As String = "MenuType"
            Public Const MenuOrientation As String = "MenuOrientation"
            Public Const Title As String = "Title"
            Public Const GenClassCustomCodeInSec1 As String = "GenClassCustomCodeInSec1"
            Public Const MenuFileToHilite As String = "MenuFileToHilite"
            Public Const MenuHiliteItem As String = "MenuHiliteItem"
            Public Const PopupCssClass As String = "PopupCssClass"

        End Class


        ' Summary:
        '     Class containing constants for record attributes.
        Public Class RecordAttributes
            ''' <summary>
            ''' RecordAttributes.Table stores the bare "Table", while the category, field and search
            ''' filter classes store Table as "InternalUse:Table". The same member name therefore
            ''' gives different text depending on the class it is read from.
            ''' </summary>
            Public Const Table As String = "Table"
            Public Const RecordSource As String = "RecordSource"
        End Class


        ' Summary:
        '     Class containing constants for image attributes.
        Public Class ImageAttributes

            Public Const ImageUrl As String = "ImageUrl"
            ''' <summary>
            ''' The value is lower-case "style", unlike the capitalised keys around it, so a
            ''' case-sensitive comparison with "Style" does not match.
            ''' </summary>
            Public Const Style As String = "style"
            Public Const MaxImageWidth As String = "MaxImageWidth"
        End Class


        ' Summary:
        '     Class containing constants for Text attributes.
        Public Class TextAttributes
            ''' <summary>
            ''' Text is inherited by LiteralAttributes, and through it by HTMLAttributes,
            ''' HyperLinkAttributes, LabelAttributes and FieldLabelAttributes. Reading
            ''' HyperLinkAttributes.Text or FieldLabelAttributes.Text therefore gives "Text".
            ''' </summary>
            Public Const Text As String = "Text"
        End Class

        Public Class LiteralAttributes
            Inherits TextAttributes
        End Class

        Public Class HTMLAttributes
            Inherits LiteralAttributes
        End Class

        ''' <summary>
        ''' This class adds two keys to the inherited Text key, so a hyperlink has the keys Text,
        ''' NavigateURL and Target.
        ''' </summary>
        Public Class HyperLinkAttributes
            Inherits LiteralAttributes
            Public Const NavigateURL As String = "NavigateURL"
            Public Const Target As String = "Target"
        End Class

        Public Class LabelAttributes
            Inherits LiteralAttributes
        End Class

        ' Summary:
        '     Class containing constants for Field Label attributes.
        Public Class FieldLabelAttributes
            Inherits LabelAttributes
            ''' <summary>
            ''' Field and Table are plain keys, and InternalField and InternalTable are the same
            ''' names with NonPassthroughPrefix in front: "InternalUse:" plus "Field" gives
            ''' "InternalUse:Field". The prefix is typed out as a literal here, so changing
            ''' NonPassthroughPrefix does not update these values.
            ''' </summary>
            Public Const Field As String = "Field"
            Public Const Table As String = "Table"
            Public Const InternalField As String = "InternalUse:Field"
            Public Const InternalTable As String = "InternalUse:Table"
            Public Const FieldDisplayStyle As String = "FieldDisplayStyle"
            Public Const Enabled As String = "Enabled"
            Public Const EnableViewState As String = "EnableViewState"
        End Class

        ' Summary:
        '     Class containing constants for field value attributes.
        Public Class FieldValueAttributes
            ''' <summary>
            ''' This class holds both attribute keys and ready-made values. The first two are CSS
            ''' class names, and each default follows its key with a name ending in DefaultValue.
            ''' </summary>
            Public Const SearchCssClass As String = "Search_Input"
            Public Const FilterCssClass As String = "Filter_Input"
            Public Const Field As String = "Field"
            Public Const FieldDisplayStyle As String = "FieldDisplayStyle"
            Public Const FieldValueStyle As String = "FieldValueStyle"
            Public Const Width As String = "Width"
            Public Const Editable As String = "Editable"
            Public Const Table As String = "Table"
            Public Const RecordSource As String = "RecordSource"
            Public Const UrlKey As String = "UrlKey"
            Public Const NullValueText As String = "NullValueText"
            Public Const TextFormat As String = "TextFormat"
            Public Const AutoGenerateItems As String = "AutoGenerateItems"
            Public Const MaxItems As String = "MaxItems"
            Public Const SpecifiedItems As String = "SpecifiedItems"
            ''' <summary>
            ''' These three internal keys are built the same way as
            ''' FieldLabelAttributes.InternalField, with the InternalUse: prefix written out
            ''' literally.
            ''' </summary>
            Public Const Internal_DataSource As String = "InternalUse:DataSource"
            Public Const Internal_DataSourceArg As String = "InternalUse:DataSourceArg"
            Public Const Internal_ParentFK As String = "InternalUse:ParentFK"
            Public Const EnableViewState As String = "EnableViewState"
            Public Const GenerateValidator As String = "GenerateValidator"
            Public Const AutoFocus As String = "AutoFocus"
            ''' <summary>
            ''' OnKeyPress is a lower-case client event attribute name. DropDownListTypeAhead is a
            ''' script call written as that attribute's value, passing the element itself and false.
            ''' </summary>
            Public Const OnKeyPress As String = "onkeypress"
            Public Const DropDownListTypeAhead As String = "dropDownListTypeAhead(this,false)"
            Public Const PopupDisplay As String = "PopupDisplay"
            Public Const PopupDisplayDefaultValue As String = "True"
            Public Const ImagePercentSize As String = "ImagePercentSize"
            Public Const FieldMaxLength As String = "FieldMaxLength"
            Public Const PopupThreshold As String = "PopupThreshold"
            ''' <summary>
            ''' Four defaults in this class are the text "100": PopupThreshold, FieldMaxLength,
            ''' MaxGenItem and MinListItems. Each is a separate constant, so one can change without
            ''' affecting the others.
            ''' </summary>
            Public Const PopupThresholdDefaultValue As String = "100"
            Public Const FieldMaxLengthDefaultValue As String = "100"
            Public Const MaxGenItem As String = "MaxGenItem"
            Public Const MaxGenItemDefaultValue As String = "100"
            Public Const MinListItems As String = "MinListItems"
            Public Const MinListItemsDefaultValue As String = "100"
            Public Const ImagePercentSizeValue As String = "20"
            ''' <summary>
            ''' DefaultString has the same text, "Default", as RichTextEditor.RTEDefaultValue and
            ''' ChartsConstants.DefaultValue.
            ''' </summary>
            Public Const DefaultString As String = "Default"
            Public Const EnablePopupForStringFields As String = "EnablePopupForStringFields"
            Public Const EnablePopupForImageFields As String = "EnablePopupForImageFields"
            Public Const GenerateIncrementDecrementButtons As String = "GenerateIncrementDecrementButtons"
            Public Const PopupWindowTitle As String = "PopupWindowTitle"
            Public Const PopupWindowPersist As String = "PopupWindowPersist"
            Public Const PopupWindowPersistDefaultValue As String = "False"
            Public Const PopupWindowHeight As String = "PopupWindowHeight"
            Public Const PopupWindowHeightDefaultValue As String = "200"
            Public Const PopupWindowWidth As String = "PopupWindowWidth"
            Public Const PopupWindowWidthDefaultValue As String = "300"
            Public Const PopupWindowScrollBar As String = "PopupWindowScrollBar"
            Public Const PopupWindowScrollBarDefaultValue As String = "True"
            Public Const AddRecordDropDown As String = "AddRecordDropDown"

            ''' <summary>
            ''' From here on, the keys name page and panel options. The few defaults among them,
            ''' such as MenuItemsDefaultValue and TableSizeDefaultValue, sit next to the keys they
            ''' go with and are Strings, so any numeric use needs a conversion.
            ''' </summary>
            Public Const ShowRecordEditButton As String = "ShowRecordEditButton"
            Public Const ShowRecordDeleteButton As String = "ShowRecordDeleteButton"
            Public Const AddRecordSaveNNewButton As String = "AddRecordSaveNNewButton"
            Public Const SkipNavigationLink As String = "SkipNavigationLink"
            Public Const PrintButton As String = "PrintButton"
            Public Const SetLanguageButton As String = "SetLanguageButton"
            Public Const ForeignKeyLinks As String = "ForeignKeyLinks"
            Public Const ShowRecordForeignKeyLinks As String = "ShowRecordForeignKeyLinks"
            Public Const AddRecord As String = "AddRecord"
            Public Const EditEditRecord As String = "EditEditRecord"
            Public Const ShowEditRecord As String = "ShowEditRecord"
            Public Const NewRecord As String = "NewRecord"
            Public Const CopyRecord As String = "CopyRecord"
            Public Const ResetFilters As String = "ResetFilters"
            Public Const EditPanelResetFilters As String = "EditPanelResetFilters"
            Public Const EditDeleteRecord As String = "EditDeleteRecord"
            Public Const ShowDeleteRecord As String = "ShowDeleteRecord"
            Public Const SaveRecord As String = "SaveRecord"
            Public Const EditRefreshRecord As String = "EditRefreshRecord"
            Public Const ShowRefreshRecord As String = "ShowRefreshRecord"
            Public Const ExportToPDF As String = "ExportToPDF"
            Public Const ExportToWord As String = "ExportToWord"
            Public Const ExportToExcel As String = "ExportToExcel"
            Public Const ExportToCSV As String = "ExportToCSV"
            Public Const Import As String = "Import"
            Public Const MenuType As String = "MenuType"
            Public Const MenuStyle As String = "MenuStyle"
            Public Const MenuItems As String = "MenuItems"
            Public Const MenuItemsDefaultValue As String = "50"
            Public Const ShowTablePanelStyle As String = "ShowTablePanelStyle"
            Public Const EditTablePanelStyle As String = "EditTablePanelStyle"
            Public Const ShowTableSize As String = "ShowTableSize"
            Public Const EditTableSize As String = "EditTableSize"
            Public Const TableSizeDefaultValue As String = "10"
            Public Const AddRecordDetailTablesNum As String = "AddRecordDetailTablesNum"
            Public Const EditRecordDetailTablesNum As String = "EditRecordDetailTablesNum"
            Public Const ShowRecordDetailTablesNum As String = "ShowRecordDetailTablesNum"
            ''' <summary>
            ''' The detail-table defaults are "Two", the same text as PropertyGridValues.Two, which
            ''' is one entry in PropertyGridValues.DetailTableNumValeList.
            ''' </summary>
            Public Const AddRecordDetailTablesNumDefaultValue As String = "Two"
            Public Const EditRecordDetailTablesNumDefaultValue As String = "Two"
            Public Const ShowRecordDetailTablesNumDefaultValue As String = "Two"
            Public Const ShowDropDownFilter As String = "ShowDropDownFilter"
            Public Const EditDropDownFilter As String = "EditDropDownFilter"
            ''' <summary>
            ''' Defaults here are written as joined words, while the PropertyGridValues lists hold
            ''' spaced display text, so the two forms are different strings.
            ''' </summary>
            Public Const FilterableDefaultValue As String = "AboveTable"
            Public Const AddRecordPanelStyle As String = "AddRecordPanelStyle"
            Public Const EditRecordPanelStyle As String = "EditRecordPanelStyle"
            Public Const ShowRecordPanelStyle As String = "ShowRecordPanelStyle"
            Public Const EditRecordRowEdit As String = "EditRecordRowEdit"
            Public Const ShowRecordRowEdit As String = "ShowRecordRowEdit"
            Public Const EditRecordRowShow As String = "EditRecordRowShow"
            Public Const ShowRecordRowShow As String = "ShowRecordRowShow"
            Public Const EditRecordRowDelete As String = "EditRecordRowDelete"
            Public Const ShowRecordRowDelete As String = "ShowRecordRowDelete"
            Public Const ShowRecordRowCopy As String = "ShowRecordRowCopy"
            Public Const ShowRecordLabelOnSide As String = "ShowRecordLabelOnSide"
            Public Const ShowRecordLabelOnTop As String = "ShowRecordLabelOnTop"
            Public Const ShowSelectRecord As String = "ShowSelectRecord"
            Public Const ShowTableScrolling As String = "ShowTableScrolling"
            Public Const ShowTable As String = "ShowTable"
            Public Const TableInsideTable As String = "TableInsideTable"
            Public Const ShowSearchPage As String = "ShowSearchPage"
            Public Const AddRecordLabelOnSide As String = "AddRecordLabelOnSide"
            Public Const AddRecordLabelOnTop As String = "AddRecordLabelOnTop"
            Public Const EditRecordLabelOnSide As String = "EditRecordLabelOnSide"
            Public Const EditRecordLabelOnTop As String = "EditRecordLabelOnTop"
            Public Const EditTableScrolling As String = "EditTableScrolling"
            Public Const EditTable As String = "EditTable"
            Public Const EditSearchPage As String = "EditSearchPage"
            Public Const EditSelectRecord As String = "EditSelectRecord"
            Public Const BlankPage As String = "BlankPage"
            Public Const PageWithHeaderAndMenu As String = "PageWithHeaderAndMenu"
            Public Const ScrollingContentPage As String = "ScrollingContentPage"
            Public Const WebReport As String = "WebReport"
            Public Const ShowTableRowSelectionCheckbox As String = "ShowTableRowSelectionCheckbox"
            Public Const EditTableRowSelectionCheckbox As String = "EditTableRowSelectionCheckbox"
            Public Const SelectRecordPage As String = "SelectRecordPage"
            Public Const TableWithinTablePage As String = "TableWithinTablePage"
            Public Const ShowTablePanelHeading As String = "ShowTablePanelHeading"
            Public Const ShowTableColumnHeadings As String = "ShowTableColumnHeadings"
            Public Const ShowTablePaginationControl As String = "ShowTablePaginationControl"
            Public Const EditTablePanelHeading As String = "EditTablePanelHeading"
            Public Const EditTableColumnHeadings As String = "EditTableColumnHeadings"
            Public Const EditTablePaginationControl As String = "EditTablePaginationControl"
            Public Const PageFooter As String = "PageFooter"
            Public Const PageHeader As String = "PageHeader"
            Public Const MenuControl As String = "MenuControl"
        End Class

        Public Class Menu
			''' <summary>
			''' ThemeDefaultValue stores "DefaultToTheme", the name of a PropertyGridValues member
			''' whose own value is the display text "Design Theme Default". HorizonatalMenu stores
			''' "Horizontal".
			''' </summary>
			Public Const ThemeDefaultValue As String = "DefaultToTheme"
			Public Const HorizonatalMenu As String = "Horizontal"
            Public Const VerticalMenu As String = "Vertical"
        End Class

        ' '   Class containing constants for CategoryFilter component general attribute.
        Public Class CategoryFilterAttributes
            ''' <summary>
            ''' In this class, Table is the prefixed "InternalUse:Table", the same text as
            ''' FieldLabelAttributes.InternalTable, and Internal_Style follows the same prefix
            ''' pattern.
            ''' </summary>
            Public Const Enabled As String = "Enabled"
            Public Const Table As String = "InternalUse:Table"
            Public Const Internal_Style As String = "InternalUse:Style"
            Public Const Fields As String = "Fields"
        End Class

        '' Class containing constants for FieldFilter component general attribute.
        Public Class FieldFilterAttributes
            Public Const Enabled As String = "Enabled"
            ''' <summary>
            ''' Operator is a Visual Basic keyword, so the declaration is bracketed. The stored
            ''' value is "FilterOperator", and SearchFilterAttributes declares the same pair.
            ''' </summary>
            Public Const [Operator] As String = "FilterOperator"
            Public Const Table As String = "InternalUse:Table"
            Public Const Field As String = "Field"
            Public Const FieldDisplayStyle As String = "FieldDisplayStyle"
            Public Const Columns As String = "Columns"
            Public Const Button As String = "Button"
            Public Const FilterType As String = "FilterType"
            Public Const OnKeyUp As String = "OnKeyUp"
        End Class

        Public Class FieldFilterTypes
            ''' <summary>
            ''' The two filter type values have the same text as ComponentType.FieldFilter and
            ''' ComponentType.DateFilter.
            ''' </summary>
            Public Const FieldFilter As String = "FieldFilter"
            Public Const DateFilter As String = "DateFilter"
        End Class

        Public Class DateFieldAttributes
            Public Const DateSelectorType As String = "DateSelectorType"
        End Class



        '' Class containing constants for SearchFilter component general attribute.
        Public Class SearchFilterAttributes
            Public Const Enabled As String = "Enabled"
            Public Const [Operator] As String = "FilterOperator"
            Public Const CaseSensitive As String = "CaseSensitive"
            Public Const Table As String = "InternalUse:Table"
            Public Const Fields As String = "Fields"
            Public Const Columns As String = "Columns"
            Public Const Button As String = "Button"
            Public Const AutoTypeAhead As String = "AutoTypeAhead"
            ''' <summary>
            ''' The MinChars, Delay and ListSize keys each have a default below written as text
            ''' ("2", "700" and "10"), so any numeric use needs a conversion.
            ''' </summary>
            Public Const AutoTypeAheadMinChars As String = "AutoTypeAheadMinChars"
            Public Const AutoTypeAheadDelay As String = "AutoTypeAheadDelay"
            Public Const AutoTypeAheadDefaultValue As String = "True"
            Public Const AutoTypeAheadMinCharsDefaultValue As String = "2"
            Public Const AutoTypeAheadDelayDefaultValue As String = "700"
            Public Const AutoTypeAheadListSize As String = "AutoTypeAheadListSize"
            Public Const AutoTypeAheadListSizeDefaultValue As String = "10"
            Public Const AutoTypeAheadSearch As String = "AutoTypeAheadSearch"
            ''' <summary>
            ''' This default, and the DisplayFoundText default after it, store the member names
            ''' WordsStartingWithSearchString and AtBeginningOfMatchedString from
            ''' PropertyGridValues, not those members' spaced display text.
            ''' </summary>
            Public Const AutoTypeAheadSearchDefaultValue As String = "WordsStartingWithSearchString"
            Public Const AutoTypeAheadDisplayFoundText As String = "AutoTypeAheadDisplayFoundText"
            Public Const AutoTypeAheadDisplayFoundTextDefaultValue As String = "AtBeginningOfMatchedString"
            Public Const AutoTypeAheadWordSeparators As String = "AutoTypeAheadWordSeparators"
            ''' <summary>
            ''' Read as a regular expression, this class matches any single character other than an
            ''' ASCII letter or digit, such as the hyphen in red-car or a space.
            ''' </summary>
            Public Const AutoTypeAheadWordSeparatorsDefaultValue As String = "[^a-zA-Z0-9]"
            Public Const ColumnsDefaultValue As String = "50"

        End Class

        '' Class containing constants for Table component general attribute.
        Public Class TableAttributes
            Public Const Table As String = "Table"
            Public Const PageSize As String = "PageSize"
            Public Const SmoothPanelUpdate As String = "SmoothPanelUpdate"
            ''' <summary>
            ''' The default is stored as the text "True", like the other Boolean-style defaults in
            ''' this file, not as a Boolean.
            ''' </summary>
            Public Const SmoothPanelUpdateDefaultValue As String = "True"
        End Class


        ''   Class containing constants for Use component general attribute.
        Public Class UseAttributes
            Public Const Layout As String = "Layout"
        End Class

        ''   Class containing constants for buttons.
        Public Class ButtonAttributes
            Public Const Layout As String = "Layout"
            Public Const PostBack As String = "PostBack"
        End Class


        ''   Class containing constants for header, footer.
        Public Class HeaderAttributes
            Public Const Layout As String = "Layout"
        End Class
        Public Class FooterAttributes
            Public Const Layout As String = "Layout"
        End Class

        ''   Class containing constants for Pagination, DatePagination, PagingControl component general
        ''   attribute.
        Public Class PaginationAttributes
            Public Const PaginationType As String = "PaginationType"
            Public Const ControlName As String = "ControlName"
            Public Const Layout As String = "Layout"
            Public Const PaginationDisplayStyle As String = "PaginationDisplayStyle"
        End Class

        ' FieldStatistic  attributes  
        Public Class FieldStatisticAttributes
            Public Const FieldStatisticType As String = "FieldStatisticType"
            Public Const FieldStatisticScope As String = "FieldStatisticScope"
        End Class

        '' Class containing constants for PropertyGrid component general attribute.
        Public Class PropertyGridValues
            ''' <summary>
            ''' Each Shared array lists the choices for one setting in the order written, and
            ''' several constants are reused across lists. None appears in three lists, and
            ''' DefaultToTheme leads three others.
            ''' </summary>
            Public Const None As String = "None"

            Public Const ShowRecordPage As String = "Show Record Page"
            Public Const EditRecordPage As String = "Edit Record Page"
            ''' <summary>
            ''' These arrays are Shared fields, not Consts. They are created once when the class's
            ''' shared fields are initialized, and every caller reads the same array instance.
            ''' </summary>
            Public Shared ForeignKeyValueList() As String = {None, ShowRecordPage, EditRecordPage}

            Public Const DefaultToTheme As String = "Design Theme Default"
            Public Const Horizontal As String = "Horizontal"
            Public Const Vertical As String = "Vertical"
            Public Shared MenuStyleValueList() As String = {DefaultToTheme, Horizontal, Vertical}

            Public Const ClassicMenu As String = "Classic"
            Public Const MultilevelMenu As String = "Multi-level"
            Public Shared MenuTypeValueList() As String = {ClassicMenu, MultilevelMenu}

            Public Const Regular As String = "Regular"
            Public Const Scrolling As String = "Scrolling"
            Public Const Gallery As String = "Gallery"
            Public Shared TablePanelStyleValueList() As String = {DefaultToTheme, Regular, Scrolling, Gallery}

            Public Const LabelOnSide As String = "Label on Side"
            Public Const LabelOnTop As String = "Label on Top"
            ''' <summary>
            ''' DefaultToTheme is at index 0 in the menu style, table panel style and record panel
            ''' style lists.
            ''' </summary>
            Public Shared RecordPanelStyleValueList() As String = {DefaultToTheme, LabelOnSide, LabelOnTop}

            Public Const AboveTable As String = "Above Table"
            Public Const AboveColumn As String = "Above Column"
            ''' <summary>
            ''' None comes last in this list but second in DetailTableNumValeList, so positions in
            ''' different lists cannot be swapped for one another.
            ''' </summary>
            Public Shared DropdownFilterValueList() As String = {AboveTable, AboveColumn, None}

            Public Const Two As String = "Two"
            Public Const All As String = "All"
            Public Shared DetailTableNumValeList() As String = {Two, None, All}

            Public Const WordsStartingWithSearchString As String = "Words starting with search string"
            Public Const AnyWhereInString As String = "Any text containing search string"
            ''' <summary>
            ''' This list and the one below hold the spaced display texts. The matching
            ''' SearchFilterAttributes defaults store member names instead.
            ''' </summary>
            Public Shared AutoTypeAheadSearchValueList() As String = {WordsStartingWithSearchString, AnyWhereInString}

            Public Const AtBeginningOfMatchedString As String = "At beginning of matched string"
            Public Const InMiddleOfMatchedString As String = "In middle of matched string"
            Public Const AtEndOfMatchedString As String = "At end of matched string"
            Public Shared AutoTypeAheadDisplayFoundTextValueList() As String = {AtBeginningOfMatchedString, InMiddleOfMatchedString, AtEndOfMatchedString}

        End Class

		Public Class SqlCEVersion
			Public Const SqlCE35 As String = "SqlCe3.5"
			Public Const SqlCE40 As String = "SqlCe4.0"
		End Class

		Public Class LayoutRelatedText
			''' <summary>
			''' The values are title-case phrases, and CellEditor and DataSources contain spaces.
			''' </summary>
			Public Const Formulas As String = "Formulas"
			Public Const CellEditor As String = "Cell Editor"
			Public Const DataSources As String = "Data Sources"
			Public Const Code As String = "Code"

		End Class

		Public Class LayoutTypeConstansForImageToolTip
			''' <summary>
			''' MasterPage is the one value here with a space; the rest repeat their member names.
			''' Header and Panel have the same text as ComponentType.Header and ComponentType.Panel.
			''' </summary>
			Public Const MasterPage As String = "Master page"
			Public Const MasterLayout As String = "MasterLayout"
			Public Const Selector As String = "Selector"
			Public Const BlankPanel As String = "BlankPanel"
			Public Const BlankPanelTitleRegion As String = "BlankPanelTitleRegion"
			Public Const BlankPanelHeader As String = "BlankPanelHeader"
			Public Const BlankPanelFields As String = "BlankPanelFields"
			Public Const BlankPanelWithHeader As String = "BlankPanelWithHeader"
			Public Const BlankPanelNoHeader As String = "BlankPanelNoHeader"
			Public Const Blank As String = "Blank"
			Public Const PageButtonsPanel As String = "PageButtonsPanel"
			Public Const PageButtons As String = "PageButtons"
			Public Const TitleRegion As String = "TitleRegion"
			Public Const Action As String = "Action"
			Public Const ActionPanel As String = "ActionPanel"
			Public Const Panel As String = "Panel"
			Public Const ButtonsPanel As String = "ButtonsPanel"
			Public Const PanelHeader As String = "PanelHeader"
			Public Const BlankFramePanel As String = "BlankFramePanel"
			Public Const RecordPanel As String = "RecordPanel"
			Public Const Header As String = "Header"
			Public Const SelectorHeader As String = "SelectorHeader"
			Public Const ActionSearch As String = "ActionSearch"
			Public Const PaginationPanel As String = "PaginationPanel"
			Public Const Filters As String = "Filters"
			Public Const RecordGrid As String = "RecordGrid"
		End Class

	End Class
End Namespace
