Imports System.Web.UI
Imports System.Web.UI.HtmlControls
Imports System.Web.UI.WebControls

Namespace ASP

    ''' <summary>
    ''' Page class for ~/IP/ParameterSettings.aspx. It builds the whole control tree in code and
    ''' stores each named control in the field of the same name on IP_ParameterSettings. Each field
    ''' stays Nothing until its builder runs.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class ip_parametersettings_aspx
        Inherits Global.IP_ParameterSettings
        Implements System.Web.SessionState.IRequiresSessionState

        ''' <summary>
        ''' These shared fields are filled once per application domain and reused by every instance
        ''' and request of this page. Reading them never repeats the resource or dependency lookup.
        ''' </summary>
        Private Shared __initialized As Boolean
        ''' <summary>
        ''' Filled once from ReadStringResource and kept as a plain Object, because this class only
        ''' passes it on to SetStringResourcePointer in FrameworkInitialize and never reads its
        ''' content itself.
        ''' </summary>
        Private Shared __stringResource As Object
        ''' <summary>
        ''' Filled once from GetWrappedFileDependencies and handed to AddWrappedFileDependencies by
        ''' every page instance in FrameworkInitialize, so the wrapped list is built one time and
        ''' then reused.
        ''' </summary>
        Private Shared __fileDependencies As Object

        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger treat this constructor as non-user code and step
        ''' over it. Every builder below carries the same attribute for the same effect.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Sub New()
            ' The base constructor of IP_ParameterSettings runs first, so its own initialization
            ' has finished before this type sets the virtual path and touches the shared data.
            MyBase.New()
            ' This is the app-relative path of the markup file. It names the same file as the
            ' first dependency entry below, and the relative stylesheet paths in the head are
            ' written for its ~/IP/ folder.
            Me.AppRelativeVirtualPath = "~/IP/ParameterSettings.aspx"
            ' Only the first instance loads the shared data; later instances skip to the timeout
            ' line. The flag is set only after both shared values have been assigned.
            If Not ip_parametersettings_aspx.__initialized Then
                ' This holds the markup text that CreateResourceBasedLiteralControl slices by
                ' start and length. FrameworkInitialize points the page at it before any literal
                ' is created.
                ip_parametersettings_aspx.__stringResource = Me.ReadStringResource()
                ' An upper bound of 1 gives two slots, one for each file listed below.
                Dim dependencies(1) As String
                ' The first slot is the markup file, the same path that was just assigned to
                ' AppRelativeVirtualPath.
                dependencies(0) = "~/IP/ParameterSettings.aspx"
                ' The second slot is the Visual Basic code file stored beside the markup, under
                ' the same name with .vb added.
                dependencies(1) = "~/IP/ParameterSettings.aspx.vb"
                ' This ties the page type to both the markup file and its code file, so a change
                ' to either one makes the page be rebuilt.
                ip_parametersettings_aspx.__fileDependencies = Me.GetWrappedFileDependencies(dependencies)
                ' If ReadStringResource or GetWrappedFileDependencies throws, this line is never
                ' reached and the flag stays False, so the next instance repeats both lookups from
                ' the start.
                ip_parametersettings_aspx.__initialized = True
            End If
            ' ScriptTimeout is in seconds, and 30,000,000 s is about 347 days (30,000,000 /
            ' 86,400), so no long save on this page is cut off in practice. It is set on every
            ' construction, outside the one-time block, because it applies per request. ASP.NET
            ' ignores this value when compilation debug is on.
            Me.Server.ScriptTimeout = 30000000
        End Sub

        ''' <summary>
        ''' False means handlers named Page_Load, Page_Init and so on are not attached by name. Any
        ''' page event handler has to be hooked up with Handles or AddHandler, or it never runs.
        ''' </summary>
        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                ' The value is a constant, so the setting is fixed for the page type and cannot
                ' differ between requests or instances.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The title is static text. It is added first in the head, so it renders before the meta
        ''' tag and the stylesheet links.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control3() As HtmlTitle
            ' HtmlTitle writes its parsed children between the title tags, so the literal added
            ' below becomes the text shown as the document title.
            Dim ctrl As New HtmlTitle()
            ' IParserAccessor.AddParsedSubObject is the same entry point the page parser uses, so
            ' each child is added as parsed content. Every builder below that has children adds
            ' them this way.
            Dim parser As IParserAccessor = ctrl
            ' A LiteralControl renders its text exactly as given, without HTML encoding, so any
            ' ampersand or angle bracket put into this title would reach the browser unchanged.
            parser.AddParsedSubObject(New LiteralControl("Parameter Settings"))
            Return ctrl
        End Function

        ''' <summary>
        ''' maximum-scale=1.0 together with user-scalable=0 stops pinch zoom in mobile browsers that
        ''' honour the viewport tag.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control4() As HtmlMeta
            ' HtmlMeta renders a single meta tag from its Name and Content and gets no children,
            ' so nothing is added through IParserAccessor here.
            Dim ctrl As New HtmlMeta()
            ctrl.Content = "width=device-width, initial-scale=1.0, maximum-scale=1.0, user-scalable=0"
            ctrl.Name = "viewport"
            Return ctrl
        End Function

        ''' <summary>
        ''' The href is relative to the page folder ~/IP/, so "../CSS/EMRStyle.css" resolves to
        ''' ~/CSS/EMRStyle.css. Moving the page to another folder depth breaks all four stylesheet
        ''' paths.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control5() As HtmlLink
            ' HtmlLink renders a self-contained link tag from Href and its attributes. This
            ' builder and the three like it differ only in the Href they set.
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/EMRStyle.css"
            ' rel and type go through IAttributeAccessor, so they render as plain attributes on
            ' the link tag.
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control6() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/EMRPatientRecord.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' The jQuery UI theme sheet is linked after both EMR sheets, so its rules win over theirs
        ''' when selectors have equal specificity.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control7() As HtmlLink
            Dim ctrl As New HtmlLink()
            ' The theme is chosen by the cupertino folder in this path. Switching to another
            ' jQuery UI theme means changing that folder segment, and the relative ../ prefix
            ' still applies.
            ctrl.Href = "../jqueryui/css/cupertino/jquery-ui-1.10.0.custom.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control8() As HtmlLink
            Dim ctrl As New HtmlLink()
            ctrl.Href = "../CSS/jquery-DT-pagination.css"
            CType(ctrl, IAttributeAccessor).SetAttribute("rel", "stylesheet")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text/css")
            Return ctrl
        End Function

        ''' <summary>
        ''' Child order here is render order, and so it is stylesheet precedence: EMRStyle,
        ''' EMRPatientRecord, the jQuery UI theme, then the pagination sheet. Later sheets win ties.
        ''' The resource-based chunks between the links are markup taken from the shared string at
        ''' fixed positions.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control2() As HtmlHead
            ' With the tag name "head", this control renders as the head element and becomes
            ' Page.Header once it is in the page. Code that sets Page.Title or adds to Page.Header
            ' therefore works on this element.
            Dim ctrl As New HtmlHead("head")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control3())
            parser.AddParsedSubObject(Me.__BuildControl__control4())
            parser.AddParsedSubObject(Me.__BuildControl__control5())
            parser.AddParsedSubObject(Me.__BuildControl__control6())
            ' Resource slices chain end to end: 0+349=349 starts the next chunk, 349+283=632 the
            ' one after, and 632+6944=7576 is where the update panel content begins. Resizing or
            ' inserting a chunk means shifting every later start.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(0, 349, True))
            parser.AddParsedSubObject(Me.__BuildControl__control7())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(349, 283, True))
            parser.AddParsedSubObject(Me.__BuildControl__control8())
            ' This is the head's last child, so whatever markup the 6944-character chunk holds
            ' renders just before the head's closing tag.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(632, 6944, True))
            Return ctrl
        End Function

        ''' <summary>
        ''' The AJAX controls below need a ScriptManager on the page. The form adds this one before
        ''' the UpdateProgress and the UpdatePanel for that reason.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            ' ASP.NET allows at most one ScriptManager per page and throws
            ' InvalidOperationException if a page ends up with two, so another one must not be
            ' added anywhere on this page.
            Dim ctrl As New ScriptManager()
            ' Assigning the field here, before the ID is set, makes the control reachable from
            ' page code as soon as the tree exists.
            Me.ScriptManager1 = ctrl
            ' Besides FindControl with this ID, other code can reach the same instance through
            ' ScriptManager.GetCurrent, which looks it up by page rather than by ID.
            ctrl.ID = "ScriptManager1"
            Return ctrl
        End Function

        ''' <summary>
        ''' This is the body of the progress template. It is instantiated when the UpdateProgress
        ''' uses its template, not when the page is constructed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control9(ByVal container As Control)
            ' The container passed in is the host that the UpdateProgress creates for its
            ' template. Only static markup is added, so instantiating the template assigns no page
            ' fields.
            Dim parser As IParserAccessor = container
            ' divNormalMessage is only a class name here. How the message looks depends on
            ' whichever linked stylesheet defines that class.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "            <div class=""divNormalMessage"">" & vbCrLf & "                Processing.. Please Wait...</div>" & vbCrLf & "        "))
        End Sub

        ''' <summary>
        ''' No AssociatedUpdatePanelID is set, so this message shows during any asynchronous
        ''' postback on the page, including the save from updatepanel1.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControldivLoadMessage() As UpdateProgress
            ' UpdateProgress renders its template hidden, and client script shows it during an
            ' asynchronous postback. DisplayAfter stays at its default of 500 milliseconds, so a
            ' postback that finishes sooner never shows the message.
            Dim ctrl As New UpdateProgress()
            Me.divLoadMessage = ctrl
            ' CompiledTemplateBuilder wraps the builder method as an ITemplate. Each instantiation
            ' calls that method with a fresh container, so the message markup is rebuilt every
            ' time the template is used.
            ctrl.ProgressTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control9))
            ctrl.ID = "divLoadMessage"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control11() As ListItem
            ' Value is what the browser posts and what BillSldrop.Value returns after a postback,
            ' and Text is only the visible label. The other two items of this list split Value and
            ' Text the same way.
            Dim item As New ListItem()
            item.Value = "A"
            item.Text = "All"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control12() As ListItem
            Dim item As New ListItem()
            item.Value = "C"
            ' HtmlSelect HTML-encodes option text when it renders, so the ampersand shows as a
            ' literal ampersand in the list.
            item.Text = "Cash & Credit"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control13() As ListItem
            Dim item As New ListItem()
            item.Value = "I"
            item.Text = "Individual"
            Return item
        End Function

        ''' <summary>
        ''' The browser shows the first item as selected when nothing sets SelectedIndex, so "A" is
        ''' the default posted value. Reordering the items changes that default.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlBillSldrop() As HtmlSelect
            ' An HtmlSelect without a Multiple attribute renders a single-choice select, which
            ' posts exactly one value: the Value of the chosen option.
            Dim ctrl As New HtmlSelect()
            Me.BillSldrop = ctrl
            ' TemplateControl = Me makes relative paths and resource lookups for this control
            ' resolve against this page.
            ctrl.TemplateControl = Me
            ctrl.ID = "BillSldrop"
            ' Children are added in display order, which fixes the indexes: 0 is "A" (All), 1 is
            ' "C" (Cash & Credit) and 2 is "I" (Individual). A SelectedIndex of 2 therefore reads
            ' back as Value "I".
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control11())
            parser.AddParsedSubObject(Me.__BuildControl__control12())
            parser.AddParsedSubObject(Me.__BuildControl__control13())
            Return ctrl
        End Function

        ''' <summary>
        ''' This is a right-aligned box with no MaxLength and no key filter, so any text of any
        ''' length can be posted. The rendered name comes from the ID, which is spelled RecieptNoTxt
        ''' and must be used that way.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlRecieptNoTxt() As HtmlInputText
            ' HtmlInputText posts its content as a raw string in Value, and an empty box posts an
            ' empty string. Server code that reads it as a number has to handle "" as well as
            ' non-digit text.
            Dim ctrl As New HtmlInputText()
            Me.RecieptNoTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' text-align: right only lines figures up on their last digit. It changes the display
            ' and has no effect on what is posted.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right")
            ctrl.ID = "RecieptNoTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCashTxt() As HtmlInputText
            ' CashTxt, AdvanceTxt, CreditTxt, PettycashTxt and ComplmntyTxt are built exactly like
            ' RecieptNoTxt: right-aligned, with no MaxLength and no key filter. The any-text,
            ' any-length rule applies to each of them.
            Dim ctrl As New HtmlInputText()
            Me.CashTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right")
            ctrl.ID = "CashTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAdvanceTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.AdvanceTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right")
            ctrl.ID = "AdvanceTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCreditTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.CreditTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right")
            ctrl.ID = "CreditTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPettycashTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.PettycashTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right")
            ctrl.ID = "PettycashTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlComplmntyTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.ComplmntyTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right")
            ctrl.ID = "ComplmntyTxt"
            Return ctrl
        End Function

        ''' <summary>
        ''' KeepIPDrop posts "C" or "F". The first item, "C", is the default.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control14() As ListItem
            Dim item As New ListItem()
            item.Value = "C"
            item.Text = "Chart"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control15() As ListItem
            Dim item As New ListItem()
            item.Value = "F"
            item.Text = "File"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlKeepIPDrop() As HtmlSelect
            ' Like the other fixed-choice lists without a style, KeepIPDrop gets no width, so the
            ' browser sizes it to its labels.
            Dim ctrl As New HtmlSelect()
            Me.KeepIPDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "KeepIPDrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control14())
            parser.AddParsedSubObject(Me.__BuildControl__control15())
            Return ctrl
        End Function

        ''' <summary>
        ''' This box is a fixed 50px wide, with no length limit or key filter. Whatever is typed
        ''' arrives as text and must be parsed on the server.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlIdleTimeTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.IdleTimeTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ' The 50px width only limits how much is visible. A longer entry still posts in full.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            ctrl.ID = "IdleTimeTxt"
            Return ctrl
        End Function

        ''' <summary>
        ''' A checkbox posts a value only when it is ticked. An unticked box sends nothing, and
        ''' Checked reads False after the postback.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlCashChk() As HtmlInputCheckBox
            ' Checked depends only on whether this box's name appears in the posted form. This
            ' control alone cannot tell an unticked box from a form that never contained it.
            Dim ctrl As New HtmlInputCheckBox()
            Me.CashChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "CashChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCreditChk() As HtmlInputCheckBox
            ' CreditChk and ComplimentaryChk follow the CashChk pattern: no value attribute, no
            ' initial Checked state and no client handler.
            Dim ctrl As New HtmlInputCheckBox()
            Me.CreditChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "CreditChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlComplimentaryChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ComplimentaryChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ComplimentaryChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' No Value is set, so ListItem.Value falls back to the Text. Leaving this placeholder
        ''' chosen posts "--Select--". A "nothing chosen" check must compare against that text or
        ''' against index 0.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control16() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        ''' <summary>
        ''' The list starts with the placeholder as its only item and a fixed width of 300px.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlDoctorVisitDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.DoctorVisitDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "DoctorVisitDrop"
            ' The width is an inline style, so it wins over any width the linked stylesheets give
            ' to select elements, unless such a rule is marked !important.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            ' Only the placeholder is added here. The list offers real choices only if page code
            ' adds items before it renders; otherwise the browser shows "--Select--" alone and
            ' posts that text.
            parser.AddParsedSubObject(Me.__BuildControl__control16())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control17() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAutoVisitTypeDrop() As HtmlSelect
            ' This has the same shape as DoctorVisitDrop: a 300px list whose only built item is
            ' the "--Select--" placeholder.
            Dim ctrl As New HtmlSelect()
            Me.AutoVisitTypeDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "AutoVisitTypeDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control17())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAutocalChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.AutocalChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "AutocalChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control18() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlNursingCareDrop() As HtmlSelect
            ' NursingCareDrop, SurgMedicineDrop, TheatreChargesDrop, OperchargesDrop, AnaesSrop
            ' and MedicineDrop are all built like DoctorVisitDrop. Each is a 300px list holding
            ' only the placeholder until page code fills it.
            Dim ctrl As New HtmlSelect()
            Me.NursingCareDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "NursingCareDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control18())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control19() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSurgMedicineDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.SurgMedicineDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SurgMedicineDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control19())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control20() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreChargesDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreChargesDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreChargesDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control20())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control21() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlOperchargesDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.OperchargesDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "OperchargesDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control21())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHourlyChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.HourlyChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "HourlyChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control22() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        ''' <summary>
        ''' The control ID is spelled AnaesSrop, and the field name matches it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlAnaesSrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.AnaesSrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "AnaesSrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control22())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control23() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMedicineDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.MedicineDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "MedicineDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control23())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control24() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        ''' <summary>
        ''' The TheatreDetails lists carry no width style, unlike the 300px charge-head lists above
        ''' them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails1() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control24())
            Return ctrl
        End Function

        ''' <summary>
        ''' Select3 posts "1" or "2" and defaults to "1". SurgeryTypeDrop further down uses the same
        ''' two codes and labels.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control25() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Form 1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control26() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "Form 2"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSelect3() As HtmlSelect
            ' Select3 carries no width style, so the browser sizes it to its labels, "Form 1" and
            ' "Form 2".
            Dim ctrl As New HtmlSelect()
            Me.Select3 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Select3"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control25())
            parser.AddParsedSubObject(Me.__BuildControl__control26())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control27() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails2() As HtmlSelect
            ' TheatreDetails2, 3, 4, 5, 7, 8, 9 and 11 all repeat the TheatreDetails1 shape: one
            ' "--Select--" placeholder and no width style.
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control27())
            Return ctrl
        End Function

        ''' <summary>
        ''' Select2, Select1, TheatreDetails6, SurgReqDrop and idproofreqdrop all post "Y" or "N".
        ''' Each defaults to "Y" because Yes is added first.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control28() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control29() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSelect2() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.Select2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Select2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control28())
            parser.AddParsedSubObject(Me.__BuildControl__control29())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control30() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails3() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails3 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails3"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control30())
            Return ctrl
        End Function

        ''' <summary>
        ''' Select1 gets its own Yes and No items instead of reusing Select2's. A shared ListItem
        ''' would carry one Selected flag for both lists, so choosing in one would change the other.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control31() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control32() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSelect1() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.Select1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Select1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control31())
            parser.AddParsedSubObject(Me.__BuildControl__control32())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control33() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails4() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails4 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails4"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control33())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control34() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails5() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails5 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails5"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control34())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control35() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control36() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        ''' <summary>
        ''' Of the TheatreDetails lists, only this one is a fixed Yes/No choice. The others start
        ''' with the "--Select--" placeholder.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails6() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails6 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails6"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control35())
            parser.AddParsedSubObject(Me.__BuildControl__control36())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control37() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails7() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails7 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails7"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control37())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control38() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails8() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails8 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails8"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control38())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control39() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails9() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails9 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails9"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control39())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control40() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTheatreDetails11() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.TheatreDetails11 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TheatreDetails11"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control40())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control41() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlOutletDrop() As HtmlSelect
            ' OutletDrop matches the charge-head lists: it is 300px wide and holds only the
            ' placeholder when built.
            Dim ctrl As New HtmlSelect()
            Me.OutletDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "OutletDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control41())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control42() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Form 1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control43() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "Form 2"
            Return item
        End Function

        ''' <summary>
        ''' This list defaults to "1" (Form 1), for the same first-item reason as the other selects.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlSurgeryTypeDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.SurgeryTypeDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SurgeryTypeDrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control42())
            parser.AddParsedSubObject(Me.__BuildControl__control43())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control44() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control45() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSurgReqDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.SurgReqDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SurgReqDrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control44())
            parser.AddParsedSubObject(Me.__BuildControl__control45())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlGraceDaysTxt() As HtmlInputText
            ' GraceDaysTxt has no MaxLength and no key filter, so any text can arrive. The empty
            ' style set below adds no inline width or alignment.
            Dim ctrl As New HtmlInputText()
            Me.GraceDaysTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "GraceDaysTxt"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "")
            Return ctrl
        End Function

        ''' <summary>
        ''' GenderroomAlctnDrop uses letter codes, "B" for Blocking and "A" for Alert, with Blocking
        ''' as the default. VisitDurAdmission further down encodes similar choices as digits.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control46() As ListItem
            Dim item As New ListItem()
            item.Value = "B"
            item.Text = "Blocking"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control47() As ListItem
            Dim item As New ListItem()
            item.Value = "A"
            item.Text = "Alert"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlGenderroomAlctnDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.GenderroomAlctnDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "GenderroomAlctnDrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control46())
            parser.AddParsedSubObject(Me.__BuildControl__control47())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlAdvDescTxt() As HtmlInputText
            ' This box is 300px wide with no MaxLength, so a description of any length posts in
            ' full.
            Dim ctrl As New HtmlInputText()
            Me.AdvDescTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "AdvDescTxt"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDeathEntryWhileDischargeChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.DeathEntryWhileDischargeChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "DeathEntryWhileDischargeChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' MaxLength 10 allows up to 9,999,999,999, which is past Int32.MaxValue of 2,147,483,647.
        ''' Parsing a full-length entry as Integer throws OverflowException. The onkeypress filter
        ''' runs only in the browser, and the server receives whatever is posted.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAlertLimt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtAlertLimt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtAlertLimt"
            ' MaxLength renders as the maxlength attribute, which the browser enforces while the
            ' user types. Like the key filter, it does not limit what the server receives.
            ctrl.MaxLength = 10
            ' The handler returns the result of NumbersOnly, and a False return from an onkeypress
            ' handler cancels that key press in the browser.
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            Return ctrl
        End Function

        ''' <summary>
        ''' This box has the same limits as txtAlertLimt: 10 characters, a browser-side key filter,
        ''' and the same Int32 overflow at full length. Nothing here relates the two values to each
        ''' other.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBlockLimit() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtBlockLimit = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtBlockLimit"
            ctrl.MaxLength = 10
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "text-align: right;")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPhrmcyChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.PhrmcyChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "PhrmcyChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control48() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead1Drop() As HtmlSelect
            ' Head1Drop has no width style of its own. It sits in the 30%-wide cell that the
            ' inline literal before it opens, and without a width the select sizes to its longest
            ' option.
            Dim ctrl As New HtmlSelect()
            Me.Head1Drop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Head1Drop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control48())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlIncludeserviceChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.IncludeserviceChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "IncludeserviceChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTelephoneChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.TelephoneChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "TelephoneChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control49() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead2Drop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.Head2Drop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Head2Drop"
            ' Head2Drop is sized by percentage (92% of its cell), not by a fixed pixel width like
            ' the other charge lists.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 92%;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control49())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlFixedHeadChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.FixedHeadChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "FixedHeadChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCanteenChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.CanteenChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "CanteenChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control50() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead3Drop() As HtmlSelect
            ' Unlike Head2Drop, Head3Drop has no width style and takes the width of its widest
            ' option.
            Dim ctrl As New HtmlSelect()
            Me.Head3Drop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "Head3Drop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control50())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPastryChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.PastryChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "PastryChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBillingChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.BillingChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "BillingChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHousekeepingChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.HousekeepingChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "HousekeepingChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' ServiceTaxChk is separate from chkSlabTax near the end of the page. Each is read on its
        ''' own when the form posts.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ServiceTaxChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ServiceTaxChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTelephonePopChk1() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.TelephonePopChk1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "TelephonePopChk1"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control51() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTelephonePopDrop() As HtmlSelect
            ' This is a placeholder-only list with no width style. It renders in the cell that the
            ' inline literal after TelephonePopChk1 opens.
            Dim ctrl As New HtmlSelect()
            Me.TelephonePopDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "TelephonePopDrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control51())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlTelephonePopChk2() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.TelephonePopChk2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "TelephonePopChk2"
            Return ctrl
        End Function

        ''' <summary>
        ''' This box fills its cell at 100% width and has no length limit.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlTelephonePopTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.TelephonePopTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "TelephonePopTxt"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 100%")
            Return ctrl
        End Function

        ''' <summary>
        ''' This box has no length limit or key filter. Its height and width only affect layout.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxTxt1() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.ServiceTaxTxt1 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "ServiceTaxTxt1"
            ' A single-line input cannot wrap, so the 40px height makes the box taller without
            ' letting it show a second line. The 77% width is a share of the containing cell.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "height: 40px; width: 77%")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxTxt2() As HtmlInputText
            ' ServiceTaxTxt2, ServiceTaxTxt3 and ServiceTaxTxt4 are each 50px wide with no
            ' MaxLength or key filter. Each renders one resource slice before one of the three
            ' 0-to-3 lists.
            Dim ctrl As New HtmlInputText()
            Me.ServiceTaxTxt2 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "ServiceTaxTxt2"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            Return ctrl
        End Function

        ''' <summary>
        ''' Each of the three service-tax lists carries "0" to "3", with value equal to text. Either
        ''' one parses to the same integer, and "0" is the default.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control52() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "0"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control53() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control54() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "2"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control55() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "3"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxDrop1() As HtmlSelect
            ' In this list, index and value coincide: index 2 holds "2", so SelectedIndex and the
            ' parsed Value give the same number. The default index 0 gives 0.
            Dim ctrl As New HtmlSelect()
            Me.ServiceTaxDrop1 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "ServiceTaxDrop1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control52())
            parser.AddParsedSubObject(Me.__BuildControl__control53())
            parser.AddParsedSubObject(Me.__BuildControl__control54())
            parser.AddParsedSubObject(Me.__BuildControl__control55())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxTxt3() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.ServiceTaxTxt3 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "ServiceTaxTxt3"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            Return ctrl
        End Function

        ''' <summary>
        ''' ServiceTaxDrop2 and ServiceTaxDrop3 get fresh "0" to "3" items for the same reason each
        ''' Yes/No list gets its own: every ListItem holds its own Selected flag.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control56() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "0"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control57() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control58() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "2"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control59() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "3"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxDrop2() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.ServiceTaxDrop2 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "ServiceTaxDrop2"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control56())
            parser.AddParsedSubObject(Me.__BuildControl__control57())
            parser.AddParsedSubObject(Me.__BuildControl__control58())
            parser.AddParsedSubObject(Me.__BuildControl__control59())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxTxt4() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.ServiceTaxTxt4 = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "ServiceTaxTxt4"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control60() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "0"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control61() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control62() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "2"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control63() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "3"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlServiceTaxDrop3() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.ServiceTaxDrop3 = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "ServiceTaxDrop3"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control60())
            parser.AddParsedSubObject(Me.__BuildControl__control61())
            parser.AddParsedSubObject(Me.__BuildControl__control62())
            parser.AddParsedSubObject(Me.__BuildControl__control63())
            Return ctrl
        End Function

        ''' <summary>
        ''' The control ID is spelled IndivitualIPReqChk, and the field name matches it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlIndivitualIPReqChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.IndivitualIPReqChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "IndivitualIPReqChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' This box uses NumbersOnlyCustom, not the NumbersOnly filter used by the limit boxes.
        ''' MaxLength 10 allows values past Int32.MaxValue (2,147,483,647), just as for
        ''' txtAlertLimt.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlLastIndivtlIPNOTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.LastIndivtlIPNOTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "LastIndivtlIPNOTxt"
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnlyCustom(event);")
            ctrl.MaxLength = 10
            ' At 50px, only part of a ten-character number is visible, though all of it posts.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChangeAdmsnDateChk() As HtmlInputCheckBox
            ' ChangeAdmsnDateChk through PassReqChk are nine plain checkboxes with no value and no
            ' client handler. In the panel, each one sits between two resource slices.
            Dim ctrl As New HtmlInputCheckBox()
            Me.ChangeAdmsnDateChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChangeAdmsnDateChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMultiplPatBedChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.MultiplPatBedChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "MultiplPatBedChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChangeServcDateChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ChangeServcDateChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChangeServcDateChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSevcCHrgntryChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.SevcCHrgntryChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "SevcCHrgntryChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlProcdreNameChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ProcdreNameChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ProcdreNameChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlGatePassChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.GatePassChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "GatePassChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChangeVisitChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ChangeVisitChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChangeVisitChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMedicineReturnsChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.MedicineReturnsChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "MedicineReturnsChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPassReqChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.PassReqChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "PassReqChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control64() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "0"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control65() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control66() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "2"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control67() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "3"
            Return item
        End Function

        ''' <summary>
        ''' CreditRoundDrop and PatientPayableRoundDrop each post "0" to "3" and default to "0".
        ''' Both are 80px wide.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlCreditRoundDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.CreditRoundDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "CreditRoundDrop"
            ' The 80px width is shared by CreditRoundDrop, PatientPayableRoundDrop, RoundingDrop
            ' and VisitDurAdmission.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control64())
            parser.AddParsedSubObject(Me.__BuildControl__control65())
            parser.AddParsedSubObject(Me.__BuildControl__control66())
            parser.AddParsedSubObject(Me.__BuildControl__control67())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlDoctorBillingChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.DoctorBillingChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "DoctorBillingChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control68() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "0"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control69() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "1"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control70() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "2"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control71() As ListItem
            Dim item As New ListItem()
            item.Value = "3"
            item.Text = "3"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlPatientPayableRoundDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.PatientPayableRoundDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "PatientPayableRoundDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control68())
            parser.AddParsedSubObject(Me.__BuildControl__control69())
            parser.AddParsedSubObject(Me.__BuildControl__control70())
            parser.AddParsedSubObject(Me.__BuildControl__control71())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlBillPartiallyChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.BillPartiallyChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "BillPartiallyChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' PaiseTxt has no type-safe limit: no MaxLength and no key filter. It renders directly
        ''' beside RoundingDrop, with no markup between them.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlPaiseTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.PaiseTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "PaiseTxt"
            ' The 1px right margin keeps a hairline gap before RoundingDrop, because no literal
            ' whitespace is rendered between the two controls.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 30px; margin-right: 1px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' RoundingDrop posts "N", "F" or "B". "N" (Normal) is the default because it is added
        ''' first.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control72() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "Normal"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control73() As ListItem
            Dim item As New ListItem()
            item.Value = "F"
            item.Text = "Forward"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control74() As ListItem
            Dim item As New ListItem()
            item.Value = "B"
            item.Text = "Backward"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlRoundingDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.RoundingDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "RoundingDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control72())
            parser.AddParsedSubObject(Me.__BuildControl__control73())
            parser.AddParsedSubObject(Me.__BuildControl__control74())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlChangeProcedureChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ChangeProcedureChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ChangeProcedureChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlNextDayChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.NextDayChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "NextDayChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' VisitDurAdmission uses digit codes: "0" for None, "1" for Alert, "2" for Block.
        ''' GenderroomAlctnDrop uses letters for similar choices, so the two codes must not be
        ''' mixed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control75() As ListItem
            Dim item As New ListItem()
            item.Value = "0"
            item.Text = "None"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control76() As ListItem
            Dim item As New ListItem()
            item.Value = "1"
            item.Text = "Alert"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control77() As ListItem
            Dim item As New ListItem()
            item.Value = "2"
            item.Text = "Block"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlVisitDurAdmission() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.VisitDurAdmission = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "VisitDurAdmission"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 80px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control75())
            parser.AddParsedSubObject(Me.__BuildControl__control76())
            parser.AddParsedSubObject(Me.__BuildControl__control77())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCurConvChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.CurConvChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "CurConvChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlConcessionChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.ConcessionChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "ConcessionChk"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkSettlementpopup() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.chkSettlementpopup = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkSettlementpopup"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkAdvanceSelct() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.chkAdvanceSelct = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkAdvanceSelct"
            Return ctrl
        End Function

        ''' <summary>
        ''' In SelectReIpApproval, Block posts "Y", not "B", and Alert posts "A". The default is "N"
        ''' (None), because it is added first.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control78() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "None"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control79() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Block"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control80() As ListItem
            Dim item As New ListItem()
            item.Value = "A"
            item.Text = "Alert"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSelectReIpApproval() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.SelectReIpApproval = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SelectReIpApproval"
            ' 65px is the smallest fixed pixel width given to any list on this page.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 65px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control78())
            parser.AddParsedSubObject(Me.__BuildControl__control79())
            parser.AddParsedSubObject(Me.__BuildControl__control80())
            Return ctrl
        End Function

        ''' <summary>
        ''' MaxLength 2 allows at most two characters, so digit entries from 0 to 99 can arrive. The
        ''' key filter runs only in the browser.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtAdmissionHour() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtAdmissionHour = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtAdmissionHour"
            ' This box has the same 30px width and 1px right margin as PaiseTxt, plus MaxLength 2
            ' and the NumbersOnly filter.
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 30px; margin-right: 1px;")
            ctrl.MaxLength = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return ctrl
        End Function

        ''' <summary>
        ''' Two characters allow 0 to 99. The 15px width shows barely one digit, but it does not
        ''' limit what is posted.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControltxtBackdays() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.txtBackdays = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "text")
            ctrl.ID = "txtBackdays"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 15px; margin-right: 1px;")
            ctrl.MaxLength = 2
            CType(ctrl, IAttributeAccessor).SetAttribute("onkeypress", "return NumbersOnly(event);")
            Return ctrl
        End Function

        ''' <summary>
        ''' This item has no text, so ShareHoldersDrop starts with a blank option instead of the
        ''' "--Select--" placeholder used by StaffDrop.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control81() As ListItem
            Dim item As New ListItem()
            ' A ListItem with neither Text nor Value renders an empty option, and leaving it
            ' chosen posts an empty string.
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlShareHoldersDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.ShareHoldersDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "ShareHoldersDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control81())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control82() As ListItem
            Dim item As New ListItem()
            item.Text = "--Select--"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlStaffDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.StaffDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "StaffDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control82())
            Return ctrl
        End Function

        ''' <summary>
        ''' SalutationForNewBornDrop also starts with a blank option, not "--Select--".
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control83() As ListItem
            Dim item As New ListItem()
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlSalutationForNewBornDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.SalutationForNewBornDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "SalutationForNewBornDrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control83())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control84() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Yes"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control85() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "No"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlidproofreqdrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.idproofreqdrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "idproofreqdrop"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control84())
            parser.AddParsedSubObject(Me.__BuildControl__control85())
            Return ctrl
        End Function

        ''' <summary>
        ''' CreditCardExpDateDrop posts "Y" (Mandatory), "N" (Not Mandatory) or "H" (Hide In
        ''' Screen). "Y" is the default.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControl__control86() As ListItem
            Dim item As New ListItem()
            item.Value = "Y"
            item.Text = "Mandatory"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control87() As ListItem
            Dim item As New ListItem()
            item.Value = "N"
            item.Text = "Not Mandatory"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControl__control88() As ListItem
            Dim item As New ListItem()
            item.Value = "H"
            item.Text = "Hide In Screen"
            Return item
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlCreditCardExpDateDrop() As HtmlSelect
            Dim ctrl As New HtmlSelect()
            Me.CreditCardExpDateDrop = ctrl
            ctrl.TemplateControl = Me
            ctrl.ID = "CreditCardExpDateDrop"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 300px")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(Me.__BuildControl__control86())
            parser.AddParsedSubObject(Me.__BuildControl__control87())
            parser.AddParsedSubObject(Me.__BuildControl__control88())
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHalfDayChk() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.HalfDayChk = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "HalfDayChk"
            Return ctrl
        End Function

        ''' <summary>
        ''' No type attribute is set, and HtmlInputText renders type="text" by default. Neither this
        ''' box nor MinFullHourTxt has a MaxLength or a key filter.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlMinHalfHourTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.MinHalfHourTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            ctrl.ID = "MinHalfHourTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlMinFullHourTxt() As HtmlInputText
            Dim ctrl As New HtmlInputText()
            Me.MinFullHourTxt = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "width: 50px")
            ctrl.ID = "MinFullHourTxt"
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlchkSlabTax() As HtmlInputCheckBox
            Dim ctrl As New HtmlInputCheckBox()
            Me.chkSlabTax = ctrl
            ctrl.TemplateControl = Me
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "checkbox")
            ctrl.ID = "chkSlabTax"
            Return ctrl
        End Function

        ''' <summary>
        ''' This button posts back from inside updatepanel1, so the save runs as an asynchronous
        ''' postback and only the panel re-renders.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlupdateBtnhidden() As Button
            Dim ctrl As New Button()
            Me.updateBtnhidden = ctrl
            ctrl.TemplateControl = Me
            ' The skin is applied before the properties below are set, so the explicit CssClass,
            ' AccessKey, style and text override whatever the skin sets.
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "updateBtnhidden"
            ' CssClass renders as the class attribute. NewButton is the same class that btnClose
            ' writes through its attribute collection.
            ctrl.CssClass = "NewButton"
            ' AccessKey "S" must stay in step with "[Alt+S]" in the button text, or the caption
            ' promises a key that does nothing.
            ctrl.AccessKey = "S"
            ' The style value contains a line break. Browsers treat it as whitespace between the
            ' two CSS declarations.
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px;" & vbCrLf & "                                    height: 30px")
            ' A Button renders as a submit input by default, so pressing it, or Alt+S, submits the
            ' form. Because the button is inside updatepanel1, that submission is the asynchronous
            ' one.
            ctrl.Text = "Save [Alt+S]"
            Return ctrl
        End Function

        ''' <summary>
        ''' This button also sits inside updatepanel1. Its skin is applied before the explicit
        ''' class, text and style, so those win.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlbtnClose() As Button
            Dim ctrl As New Button()
            Me.btnClose = ctrl
            ctrl.TemplateControl = Me
            ctrl.ApplyStyleSheetSkin(Me)
            ctrl.ID = "btnClose"
            ' Here the class goes through the attribute collection instead of CssClass, yet it
            ' renders as the same NewButton class that updateBtnhidden gets.
            CType(ctrl, IAttributeAccessor).SetAttribute("class", "NewButton")
            CType(ctrl, IAttributeAccessor).SetAttribute("type", "button")
            ctrl.Text = "Close [Alt+O]"
            ' AccessKey "O" matches "[Alt+O]" in the caption, and the ToolTip renders as the title
            ' attribute.
            ctrl.AccessKey = "O"
            ctrl.ToolTip = "Close"
            CType(ctrl, IAttributeAccessor).SetAttribute("Style", "width: 100px; height: 30px;")
            Return ctrl
        End Function

        ''' <summary>
        ''' This builds the update panel content in render order. Each resource-based literal takes
        ''' a start and a length from the shared markup, and each start equals the previous start
        ''' plus its length: 7576+1271=8847, 8847+264=9111, 9111+335=9446. Moving a control means
        ''' moving its surrounding slices with it.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControl__control10(ByVal container As Control)
            Dim parser As IParserAccessor = container
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(7576, 1271, True))
            parser.AddParsedSubObject(Me.__BuildControlBillSldrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(8847, 264, True))
            parser.AddParsedSubObject(Me.__BuildControlRecieptNoTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9111, 335, True))
            parser.AddParsedSubObject(Me.__BuildControlCashTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9446, 264, True))
            parser.AddParsedSubObject(Me.__BuildControlAdvanceTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(9710, 337, True))
            parser.AddParsedSubObject(Me.__BuildControlCreditTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10047, 267, True))
            parser.AddParsedSubObject(Me.__BuildControlPettycashTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10314, 344, True))
            parser.AddParsedSubObject(Me.__BuildControlComplmntyTxt())
            ' The 623-character gap before KeepIPDrop puts its following slice at 10658+623=11281.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(10658, 623, True))
            parser.AddParsedSubObject(Me.__BuildControlKeepIPDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11281, 274, True))
            parser.AddParsedSubObject(Me.__BuildControlIdleTimeTxt())
            ' The slice after IdleTimeTxt runs 1039 characters, so the slice after CashChk starts
            ' at 11555+1039=12594.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(11555, 1039, True))
            parser.AddParsedSubObject(Me.__BuildControlCashChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12594, 298, True))
            parser.AddParsedSubObject(Me.__BuildControlCreditChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(12892, 305, True))
            parser.AddParsedSubObject(Me.__BuildControlComplimentaryChk())
            ' The 952-character slice before DoctorVisitDrop sets its next start at
            ' 13197+952=14149. The 300px charge-head lists begin here.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(13197, 952, True))
            parser.AddParsedSubObject(Me.__BuildControlDoctorVisitDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14149, 450, True))
            parser.AddParsedSubObject(Me.__BuildControlAutoVisitTypeDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14599, 283, True))
            parser.AddParsedSubObject(Me.__BuildControlAutocalChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(14882, 362, True))
            parser.AddParsedSubObject(Me.__BuildControlNursingCareDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15244, 448, True))
            parser.AddParsedSubObject(Me.__BuildControlSurgMedicineDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(15692, 450, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreChargesDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16142, 595, True))
            parser.AddParsedSubObject(Me.__BuildControlOperchargesDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(16737, 280, True))
            parser.AddParsedSubObject(Me.__BuildControlHourlyChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17017, 363, True))
            parser.AddParsedSubObject(Me.__BuildControlAnaesSrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17380, 443, True))
            parser.AddParsedSubObject(Me.__BuildControlMedicineDrop())
            ' At 1538 characters, this is one of the longest gaps in the panel. The slice after
            ' TheatreDetails1 starts at 17823+1538=19361.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(17823, 1538, True))
            ' From here, TheatreDetails1 to TheatreDetails4 alternate with Select3, Select2 and
            ' Select1, and then TheatreDetails5 to TheatreDetails11 follow one after another.
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19361, 314, True))
            parser.AddParsedSubObject(Me.__BuildControlSelect3())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(19675, 404, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20079, 317, True))
            parser.AddParsedSubObject(Me.__BuildControlSelect2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20396, 405, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails3())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(20801, 317, True))
            parser.AddParsedSubObject(Me.__BuildControlSelect1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21118, 407, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails4())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(21525, 602, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails5())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22127, 621, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails6())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(22748, 610, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails7())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23358, 610, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails8())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(23968, 610, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails9())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(24578, 621, True))
            parser.AddParsedSubObject(Me.__BuildControlTheatreDetails11())
            ' The 1219-character slice before OutletDrop puts the next start at 25199+1219=26418.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(25199, 1219, True))
            parser.AddParsedSubObject(Me.__BuildControlOutletDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26418, 343, True))
            ' SurgeryTypeDrop renders well after Select3, although both post "1" or "2" for Form 1
            ' and Form 2.
            parser.AddParsedSubObject(Me.__BuildControlSurgeryTypeDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(26761, 278, True))
            parser.AddParsedSubObject(Me.__BuildControlSurgReqDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27039, 341, True))
            parser.AddParsedSubObject(Me.__BuildControlGraceDaysTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27380, 281, True))
            parser.AddParsedSubObject(Me.__BuildControlGenderroomAlctnDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(27661, 359, True))
            parser.AddParsedSubObject(Me.__BuildControlAdvDescTxt())
            ' The slice before DeathEntryWhileDischargeChk ends at 28020+636=28656, where the
            ' slice leading to txtAlertLimt starts.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28020, 636, True))
            parser.AddParsedSubObject(Me.__BuildControlDeathEntryWhileDischargeChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(28656, 591, True))
            parser.AddParsedSubObject(Me.__BuildControltxtAlertLimt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29247, 265, True))
            ' Only the 265-character slice 29247+265=29512 separates the two limit boxes.
            parser.AddParsedSubObject(Me.__BuildControltxtBlockLimit())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(29512, 1648, True))
            parser.AddParsedSubObject(Me.__BuildControlPhrmcyChk())
            ' Inline strings like this one are not part of the shared markup. The slice chain
            ' skips them unchanged: 29512+1648=31160 is the next start. The string closes the
            ' checkbox cell and opens a 30% cell for Head1Drop.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td style=""width: 30%;"">" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(Me.__BuildControlHead1Drop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31160, 328, True))
            parser.AddParsedSubObject(Me.__BuildControlIncludeserviceChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31488, 340, True))
            parser.AddParsedSubObject(Me.__BuildControlTelephoneChk())
            ' This closes the checkbox cell and opens a plain cell for Head2Drop. The next slice
            ' still starts at 31488+340=31828.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(Me.__BuildControlHead2Drop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(31828, 487, True))
            parser.AddParsedSubObject(Me.__BuildControlFixedHeadChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32315, 345, True))
            parser.AddParsedSubObject(Me.__BuildControlCanteenChk())
            ' Same pattern as above for Head3Drop. The chain continues at 32315+345=32660.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                    </td>" & vbCrLf & "                                    <td>" & vbCrLf & "                                        "))
            parser.AddParsedSubObject(Me.__BuildControlHead3Drop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32660, 260, True))
            parser.AddParsedSubObject(Me.__BuildControlPastryChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(32920, 338, True))
            parser.AddParsedSubObject(Me.__BuildControlBillingChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33258, 599, True))
            parser.AddParsedSubObject(Me.__BuildControlHousekeepingChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(33857, 387, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(34244, 1688, True))
            parser.AddParsedSubObject(Me.__BuildControlTelephonePopChk1())
            ' This closes the cell of TelephonePopChk1 and opens the one for TelephonePopDrop. The
            ' next slice starts at 34244+1688=35932.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                                            </td>" & vbCrLf & "                                            <td>" & vbCrLf & "                                                "))
            parser.AddParsedSubObject(Me.__BuildControlTelephonePopDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(35932, 417, True))
            parser.AddParsedSubObject(Me.__BuildControlTelephonePopChk2())
            ' The slice before TelephonePopTxt runs 36349+807=37156, and the next one,
            ' 37156+1491=38647, leads into ServiceTaxTxt1.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(36349, 807, True))
            parser.AddParsedSubObject(Me.__BuildControlTelephonePopTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(37156, 1491, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxTxt1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(38647, 1110, True))
            ' From ServiceTaxTxt2 on, a 50px text box and a 0-to-3 list alternate three times,
            ' each pair joined by one slice. The slice after ServiceTaxDrop1 starts at
            ' 39757+491=40248.
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxTxt2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(39757, 491, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxDrop1())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40248, 488, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxTxt3())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(40736, 496, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxDrop2())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41232, 507, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxTxt4())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(41739, 515, True))
            parser.AddParsedSubObject(Me.__BuildControlServiceTaxDrop3())
            ' The slice before IndivitualIPReqChk ends at 42254+789=43043.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(42254, 789, True))
            parser.AddParsedSubObject(Me.__BuildControlIndivitualIPReqChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43043, 315, True))
            parser.AddParsedSubObject(Me.__BuildControlLastIndivtlIPNOTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43358, 477, True))
            parser.AddParsedSubObject(Me.__BuildControlChangeAdmsnDateChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(43835, 318, True))
            parser.AddParsedSubObject(Me.__BuildControlMultiplPatBedChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44153, 435, True))
            parser.AddParsedSubObject(Me.__BuildControlChangeServcDateChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44588, 282, True))
            parser.AddParsedSubObject(Me.__BuildControlSevcCHrgntryChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(44870, 469, True))
            parser.AddParsedSubObject(Me.__BuildControlProcdreNameChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45339, 273, True))
            parser.AddParsedSubObject(Me.__BuildControlGatePassChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(45612, 447, True))
            parser.AddParsedSubObject(Me.__BuildControlChangeVisitChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46059, 285, True))
            parser.AddParsedSubObject(Me.__BuildControlMedicineReturnsChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46344, 457, True))
            parser.AddParsedSubObject(Me.__BuildControlPassReqChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(46801, 287, True))
            ' DoctorBillingChk and two slices separate the two round-off lists: 47088+430=47518
            ' and 47518+296=47814.
            parser.AddParsedSubObject(Me.__BuildControlCreditRoundDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47088, 430, True))
            parser.AddParsedSubObject(Me.__BuildControlDoctorBillingChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47518, 296, True))
            parser.AddParsedSubObject(Me.__BuildControlPatientPayableRoundDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(47814, 356, True))
            parser.AddParsedSubObject(Me.__BuildControlBillPartiallyChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48170, 282, True))
            ' No literal separates PaiseTxt from RoundingDrop (48170+282=48452 is the next start),
            ' so the two render back to back.
            parser.AddParsedSubObject(Me.__BuildControlPaiseTxt())
            parser.AddParsedSubObject(Me.__BuildControlRoundingDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48452, 464, True))
            parser.AddParsedSubObject(Me.__BuildControlChangeProcedureChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(48916, 305, True))
            parser.AddParsedSubObject(Me.__BuildControlNextDayChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49221, 282, True))
            parser.AddParsedSubObject(Me.__BuildControlVisitDurAdmission())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49503, 350, True))
            parser.AddParsedSubObject(Me.__BuildControlCurConvChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(49853, 291, True))
            parser.AddParsedSubObject(Me.__BuildControlConcessionChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50144, 371, True))
            parser.AddParsedSubObject(Me.__BuildControlchkSettlementpopup())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50515, 295, True))
            parser.AddParsedSubObject(Me.__BuildControlchkAdvanceSelct())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(50810, 353, True))
            ' SelectReIpApproval is followed by the two two-character boxes for hours and days,
            ' with the next starts at 51163+282=51445 and 51445+348=51793.
            parser.AddParsedSubObject(Me.__BuildControlSelectReIpApproval())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51163, 282, True))
            parser.AddParsedSubObject(Me.__BuildControltxtAdmissionHour())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51445, 348, True))
            parser.AddParsedSubObject(Me.__BuildControltxtBackdays())
            ' The 1103-character slice before ShareHoldersDrop ends at 51793+1103=52896.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(51793, 1103, True))
            parser.AddParsedSubObject(Me.__BuildControlShareHoldersDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(52896, 336, True))
            parser.AddParsedSubObject(Me.__BuildControlStaffDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53232, 642, True))
            parser.AddParsedSubObject(Me.__BuildControlSalutationForNewBornDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(53874, 271, True))
            parser.AddParsedSubObject(Me.__BuildControlidproofreqdrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54145, 627, True))
            parser.AddParsedSubObject(Me.__BuildControlCreditCardExpDateDrop())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(54772, 627, True))
            ' HalfDayChk, MinHalfHourTxt and MinFullHourTxt are spaced by equal 279-character
            ' slices: 55399+279=55678 and 55678+279=55957.
            parser.AddParsedSubObject(Me.__BuildControlHalfDayChk())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55399, 279, True))
            parser.AddParsedSubObject(Me.__BuildControlMinHalfHourTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55678, 279, True))
            parser.AddParsedSubObject(Me.__BuildControlMinFullHourTxt())
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(55957, 360, True))
            parser.AddParsedSubObject(Me.__BuildControlchkSlabTax())
            ' The last slice ends at 56317+1365=57682, which is where the form-level slice after
            ' the progress indicator begins.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(56317, 1365, True))
            ' The save button comes after the last resource slice, in the cell that slice leaves
            ' open and that the next inline literal closes.
            parser.AddParsedSubObject(Me.__BuildControlupdateBtnhidden())
            ' This closes the save button's cell and opens the cell for the close button.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                            <td>" & vbCrLf & "                                "))
            parser.AddParsedSubObject(Me.__BuildControlbtnClose())
            ' These closing tags must balance the table and the two divs opened in the earlier
            ' slices. Changing either side alone breaks the page structure.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "                            </td>" & vbCrLf & "                        </tr>" & vbCrLf & "                    </table>" & vbCrLf & "                </div>" & vbCrLf & "            </div>" & vbCrLf & "        "))
        End Sub

        ''' <summary>
        ''' Every settings control lives in this panel's ContentTemplate. Their fields are assigned
        ''' only when the panel instantiates the template during initialization, not when the page
        ''' object is constructed.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlupdatepanel1() As UpdatePanel
            ' UpdateMode and ChildrenAsTriggers stay at their defaults, Always and True. This
            ' panel therefore re-renders on every asynchronous postback, and any control inside
            ' it, such as the save button, triggers one.
            Dim ctrl As New UpdatePanel()
            Me.updatepanel1 = ctrl
            ctrl.ContentTemplate = New CompiledTemplateBuilder(New BuildTemplateMethod(AddressOf Me.__BuildControl__control10))
            ctrl.ID = "updatepanel1"
            Return ctrl
        End Function

        ''' <summary>
        ''' overflow: hidden clips anything that spills outside the form box, and the form itself
        ''' never shows scrollbars.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            ' HtmlForm renders with method post and an action that points back to this page, so
            ' every postback from the form returns to this page class.
            Dim ctrl As New HtmlForm()
            Me.form1 = ctrl
            ctrl.ID = "form1"
            CType(ctrl, IAttributeAccessor).SetAttribute("style", "overflow: hidden;")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ' The ScriptManager is the first server control in the form. UpdateProgress and
            ' UpdatePanel look it up during initialization and throw InvalidOperationException if
            ' the page has none.
            parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            ' The progress indicator sits outside updatepanel1, so a partial re-render of the
            ' panel does not replace it.
            parser.AddParsedSubObject(Me.__BuildControldivLoadMessage())
            ' This slice, 57682+403=58085, is the last one in the chain. It holds the markup
            ' between the progress message and the update panel.
            parser.AddParsedSubObject(Me.CreateResourceBasedLiteralControl(57682, 403, True))
            ' The update panel is the form's last server control; only whitespace follows it
            ' before the form closes.
            parser.AddParsedSubObject(Me.__BuildControlupdatepanel1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Return ctrl
        End Function

        ''' <summary>
        ''' InitializeCulture runs before any control is created, so culture settings are already in
        ''' place while the tree is built. After that come the doctype, the head, the body and the
        ''' form.
        ''' </summary>
        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal page As ip_parametersettings_aspx)
            Me.InitializeCulture()
            ' The page itself is the root parser, and children are added in document order, so the
            ' sequence of calls below is the output order of the whole response.
            Dim parser As IParserAccessor = page
            ' A doctype that carries a system identifier keeps browsers out of quirks mode, and
            ' that mode governs how the inline widths, heights and margins set above are applied.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & vbCrLf & "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">" & vbCrLf & "<html xmlns=""http://www.w3.org/1999/xhtml"">" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControl__control2())
            ' The body tag is static text, so there is no server-side body control. The form
            ' inside it is the outermost server control of the visible page.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlform1())
            ' The closing body and html tags are static text and the last output the page writes.
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        ''' <summary>
        ''' Order matters here. The base initialization runs first. Then the string resource pointer
        ''' is set, because every resource-based literal in the tree reads its text from it. Then
        ''' the tree is built, and the file dependencies are attached last.
        ''' </summary>
        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            ' The offset 0 means slice starts are counted from the very beginning of the shared
            ' resource, which is why the head's first chunk starts at 0.
            Me.SetStringResourcePointer(ip_parametersettings_aspx.__stringResource, 0)
            ' FrameworkInitialize runs inside ProcessRequest before the Init stage, so the head,
            ' form, ScriptManager and update panel already exist when Init handlers run.
            Me.__BuildControlTree(Me)
            Me.AddWrappedFileDependencies(ip_parametersettings_aspx.__fileDependencies)
            ' This turns on request validation. Reading Form, QueryString or Cookies values that
            ' look like markup, such as a "<" followed by a letter, raises
            ' HttpRequestValidationException. Text typed into the settings boxes goes through this
            ' check when it is read.
            Me.Request.ValidateInput()
        End Sub

        ''' <summary>
        ''' This fixed value identifies the page type. ASP.NET mixes it into view state validation,
        ''' so changing it makes view state posted from pages that are already open fail validation.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Function GetTypeHashCode() As Integer
            Return -1312880610
        End Function

        ''' <summary>
        ''' This hands the request to the base unchanged. The whole page lifecycle, including
        ''' FrameworkInitialize and the tree build, runs inside that call.
        ''' </summary>
        <DebuggerNonUserCode()>
        Public Overrides Sub ProcessRequest(ByVal context As System.Web.HttpContext)
            MyBase.ProcessRequest(context)
        End Sub

    End Class

End Namespace
