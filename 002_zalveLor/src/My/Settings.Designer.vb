Option Strict On

Option Explicit On


Namespace My
	
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
	 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
	Partial Friend NotInheritable Class MySettings
		Inherits Global.System.Configuration.ApplicationSettingsBase
		
		Friend Shared _instance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
		
		Public Shared ReadOnly Property [Default]() As MySettings
			Get
				Return _instance
			End Get
		End Property
		
		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("data source=F:\Impf-Doku\TestDB\ipBib.db")>  _
		Public ReadOnly Property ConnectionString() As String
			Get
				Return CType(Me("ConnectionString"),String)
			End Get
		End Property
		
		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("data source=F:\Impf-Doku\TestDB\ipTexte.db")>  _
		Public ReadOnly Property TextConnectionString() As String
			Get
				Return CType(Me("TextConnectionString"),String)
			End Get
		End Property
		
		<Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
		 Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
		 Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
		 Global.System.Configuration.DefaultSettingValueAttribute("data source=F:\Impf-Doku\TestDB\ipTexte.db;password=<PASSWORD>;jour"& _ 
			"nal mode=Wal")>  _
		Public ReadOnly Property EncryptedTextConnectionString() As String
			Get
				Return CType(Me("EncryptedTextConnectionString"),String)
			End Get
		End Property
	End Class
End Namespace

Namespace My
	
	<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
	 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
	Friend Module SettingsHolder
		
		<Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
		Friend ReadOnly Property Settings() As Global.zalveLor.My.MySettings
			Get
				Return Global.zalveLor.My.MySettings.Default
			End Get
		End Property
	End Module
End Namespace
