/*
 * Reads a "remoting-license-loader" configuration section into a LicenseSettings object.
 * LicenseSectionHandler.Create starts from the parent's settings when there are any, otherwise
 * from defaults, and then applies the section in two passes. The first pass reads the section's
 * own attributes: timeout, keep-connection and unc. The second pass reads child elements: a
 * "proxy" element builds the Proxy through SystemHelper, and each "hosts" element adds name/value
 * pairs to Hosts, given directly or read from the registry. Any unknown attribute or element,
 * badly formed number or boolean, missing required attribute or registry failure ends in a
 * ConfigurationErrorsException.
 */
#pragma warning disable 1591

namespace Lizenzierung
{
    using System;
    using System.Net;
	using System.Collections.Specialized;
    using System.Xml;
    using System.Configuration;
    using Microsoft.Win32;

    // Values read in application config/web-config.
    internal sealed class LicenseSettings
    {
        // Specifies whether the connection is persistent or not.
        internal bool BypassOnLocal;

        // Specifies a proxy instance, used for proxying requests.
        internal IWebProxy Proxy;

        // Holds the collection of hostnames for which our loader should work.
        internal NameValueCollection Hosts;

        // The timeout for the connection
        internal int Timeout;

        // The UNC value read from the configuration
        internal string Address;

        // Constructor
        public LicenseSettings()
        {
            // Keys compare case-insensitively under the current culture. NameValueCollection.Add
            // appends to an existing key instead of replacing it, so a host name added twice keeps
            // both values.
            Hosts = new NameValueCollection(StringComparer.CurrentCultureIgnoreCase);
            // Default kept unless the section has a timeout attribute.
            Timeout = 120000;
        }
    }

  #region .... Section Handler for config files ......

    #region -E .............................................................. Class: LicenseSectionHandler
	internal sealed class LicenseSectionHandler :
						  IConfigurationSectionHandler
	{
		public LicenseSectionHandler()
		{
		}

        // In this method we read the "remoting-license-loader" section contents.
        public object Create(object parent, object configContext, XmlNode section)
        {
            // The parent object is reused, not copied, so every value set below is written into
            // the parent's own instance.
            LicenseSettings settings = parent is LicenseSettings ? parent as LicenseSettings : new LicenseSettings();
            // A missing section yields the defaults, or the parent settings untouched.
            if(section == null) return settings;

            foreach(XmlAttribute attribute in section.Attributes)
            {
                switch(attribute.LocalName)
                {
                case "timeout":
                    try
                    {
                        // The value is trimmed and then parsed as an XML Schema integer, so "
                        // 30000 " becomes 30000. There is no range check, so a negative number is
                        // accepted.
                        settings.Timeout = XmlConvert.ToInt32(attribute.Value.Trim());
                    }
                    catch(FormatException fe)
                    {
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Ungültiger Wert \"{0}\" (Attribut \"{1}\", Element \"{2}\")", attribute.Value, "timeout", "remoting-license-loader"), fe, section);
                    }
                    // Each matched case ends with continue so that control skips the
                    // unknown-attribute throw after the switch.
                    continue;
                case "keep-connection":
                    try
                    {
                        // XmlConvert.ToBoolean accepts only "true", "false", "1" or "0". The
                        // result is stored in BypassOnLocal.
                        settings.BypassOnLocal = XmlConvert.ToBoolean(attribute.Value.Trim());
                    }
                    catch(FormatException fe)
                    {
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Ungültiger Wert \"{0}\" (Attribut \"{1}\", Element \"{2}\")", attribute.Value, "keep-connection", "remoting-license-loader"), fe, section);
                    }
                    continue;
                case "unc":
                    // Stored as written, without trimming.
                    settings.Address = attribute.Value;
                    continue;
                }
                // Reached only when the attribute name matched none of the cases above.
                throw new ConfigurationErrorsException(ResourceFormatter.Format("Ungültiges Attribut \"{0}\" (Element \"{1}\")", attribute.LocalName, "remoting-license-loader"), section);
            }

            // Comments, whitespace and other non-element nodes are ignored.
            foreach(XmlNode node in section.ChildNodes)
            {
                if(node.NodeType != XmlNodeType.Element) continue;
                if(node.Name == "proxy")
                {
                    string impersonate = null;
                    string userName = null;
                    string address = null;
                    string className = null;

                    foreach(XmlAttribute proxyAttribute in node.Attributes)
                    {
                        switch(proxyAttribute.LocalName)
                        {
                        case "impersonate":
                            if(proxyAttribute.Value == null) continue;
                            impersonate = proxyAttribute.Value.Trim();
                            continue;
                        case "proxyaddress":
                            if(proxyAttribute.Value == null) continue;
                            address = proxyAttribute.Value.Trim();
                            continue;
                        case "proxyusername":
                            if(proxyAttribute.Value == null) continue;
                            userName = proxyAttribute.Value.Trim();
                            continue;
                        case "class":
                            if(proxyAttribute.Value == null) continue;
                            className = proxyAttribute.Value.Trim();
                            continue;
                        }
                        // Any proxy attribute other than the four handled cases rejects the whole
                        // section.
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Ungültiges Attribut \"{0}\" (Element \"{1}\")", proxyAttribute.LocalName, "proxy"), section);
                    }
                    // When no proxyusername is given, impersonate is split by
                    // SystemHelper.SplitDomainUser. Its first output replaces impersonate and its
                    // second becomes userName.
                    if(userName == null && impersonate != null)
                    {
                        SystemHelper.SplitDomainUser(impersonate, out impersonate, out userName);
                    }
                    // A later proxy element replaces the Proxy built by an earlier one.
                    settings.Proxy = SystemHelper.CreateProxy(className, impersonate, address, userName);
                }
                else if(node.LocalName == "hosts")
                {
                    string hostName = null;
                    string registryPath = null;
                    string hostType = null;

                    foreach(XmlAttribute hostAttribute in node.Attributes)
                    {
                        switch(hostAttribute.LocalName)
                        {
                        case "name":
                            hostName = hostAttribute.Value.Trim();
                            continue;
                        case "path":
                            // The path and type attributes exclude each other, and the error is
                            // raised by whichever of them comes second in the element.
                            if(hostType != null)
                            {
                                throw new ConfigurationErrorsException(ResourceFormatter.Format("Mehrdeutiges Attribut \"{0}\"; Element \"{1}\" beinhaltet bereits ein Attribut \"{2}\"", hostAttribute.LocalName, "type", "hosts"), section);
                            }
                            registryPath = hostAttribute.Value;
                            continue;
                        case "type":
                            if(registryPath != null)
                            {
                                throw new ConfigurationErrorsException(ResourceFormatter.Format("Mehrdeutiges Attribut \"{0}\"; Element \"{1}\" beinhaltet bereits ein Attribut \"{2}\"", hostAttribute.LocalName, "path", "hosts"), section);
                            }
                            hostType = hostAttribute.Value;
                            continue;
                        }
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Ungültiges Attribut \"{0}\" (Element \"{1}\")", hostAttribute.LocalName, "hosts"), section);
                    }

                    // Either name or path is required. A path may stand alone, and a name then
                    // only filters the registry values.
                    if(hostName == null && registryPath == null)
                    {
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Notwendiges Attribut \"{0}\" fehlt (Element \"{1}\")", "name", "hosts"), node);
                    }
                    // A name without a path needs a type to give its value.
                    if(hostName != null && registryPath == null && hostType == null)
                    {
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Notwendiges Attribut \"{0}\" fehlt (Element \"{1}\")", "type", "hosts"), node);
                    }
                    
                    try
                    {
                        // Three cases follow. With a path, the values under that registry key are
                        // read. A type starting with "HKEY_" names a key whose default value is
                        // used. Any other type is taken as the literal value.
                        if(registryPath != null)
                        {
                            using(CultureScope scope = new CultureScope())
                            {
                                using(RegistryKey key = SystemHelper.OpenRegistryKey(registryPath, false))
                                {
                                    if(key != null)
                                    {
                                        foreach(string valueName in key.GetValueNames())
                                        {
                                            // A case-insensitive prefix match. With name "srv",
                                            // the value names "srv01" and "SRV:b" match, while
                                            // "sr" does not, because it is shorter than the name.
                                            // Without a name, every value matches.
                                            if(hostName == null || string.Compare( valueName, 0, hostName, 0, hostName.Length, true) == 0)
                                            {
                                                // Registry values that are not strings, such as
                                                // DWORD values, are skipped.
                                                string value = key.GetValue(valueName) as string;
                                                if(value != null)
                                                {
                                                    // The host key is the part before the first colon:
                                                    // "srv:b" is added as "srv", so several such values
                                                    // collect under one key.
                                                    int colon = valueName.IndexOf(':');
                                                    if(colon == -1)
                                                    {
                                                        settings.Hosts.Add(
                                                                      valueName,
                                                                      value
                                                                      );
                                                    }
                                                    else
                                                    {
                                                        settings.Hosts.Add(
                                                                      valueName.Substring(0,colon),
                                                                      value
                                                                      );
                                                    }
                                                }
                                            }
                                        }
                                    }
                                }
                            }
                        }
                        else if(hostType.StartsWith("HKEY_"))
                        {
                            using(CultureScope scope = new CultureScope())
                            {
                                using(RegistryKey key = SystemHelper.OpenRegistryKey(hostType, false))
                                {
                                    if(key != null)
                                    {
                                        // GetValue(null) reads the key's default value. If that
                                        // value is not a string, or the key cannot be opened,
                                        // hostType ends as null and no entry is added.
                                        hostType = key.GetValue(null) as string;
                                    }
                                    else
                                    {
                                        hostType = null;
                                    }
                                }
                            }

                            if(hostType != null)
                            {
                                settings.Hosts.Add(hostName, hostType);
                            }
                        }
                        else
                        {
                            // hostType cannot be null here, because the check above requires a
                            // type when there is a name but no path.
                            settings.Hosts.Add(
                                          hostName,
                                          hostType
                                          );
                        }
                    }
                    catch(ConfigurationException)
                    {
                        throw;
                    }
                    catch(Exception e)
                    {
                        // Any other failure, such as a registry access error, is wrapped with the
                        // section attached as the error's location.
                        throw new ConfigurationErrorsException(ResourceFormatter.Format("Fehler beim Auslesen der entsprechenden Werte aus der Registry"), e, section);
                    }
                }
                else
                {
                    // Only "proxy" and "hosts" child elements are allowed. Any other element name
                    // rejects the section.
                    throw new ConfigurationErrorsException(ResourceFormatter.Format("Ungültiges Element \"{0}\"", node.Name), node);
                }
            }
            // Returns the same instance that was chosen at the start, now filled in.
            return settings;
        }
	}

	#endregion

  #endregion
}

#pragma warning restore 1591
