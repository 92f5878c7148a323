/*
 * Holds a product's offline settings, free-execution count, file state and feature code list on
 * top of ProductBase, and stores them as XML attributes and child elements. Each setter calls
 * ValidateContext first and raises a named change only when the value really differs; edits to the
 * feature list are forwarded through the same change path. WriteXmlContent leaves out attributes
 * that hold their defaults, and ReadXmlContent restores those defaults when an attribute is
 * missing, so a round trip keeps the values. Evaluation runs directly through Evaluate or on a
 * ValidationThread from CreateSession, which calls back into RunEvaluation.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace Lizenzierung
{
    internal class LicensedProduct : ProductBase, W
    {
        /// <summary>
        /// One list shared by all instances, filled once by the static constructor; Tag and
        /// RunEvaluation use the same T.U keys as its third and first entries.
        /// </summary>
        private static List<string> substates;
        private CodeList features;
        private int freeExecutions;
        private int fileState;
        private bool disconnected;
        /// <summary>
        /// Defaults to 24; that value is never written to XML and is restored on read.
        /// </summary>
        private int offlineHours;
        /// <summary>
        /// DateTime.MinValue marks an unset value and is not written to XML.
        /// </summary>
        private DateTime lastConnected;
        private string activationUrl;
        /// <summary>
        /// Null until RunEvaluation sees a Limited result; Tag reports it once set.
        /// </summary>
        private string substate;

        /// <summary>
        /// Sets the same defaults ReadXmlContent falls back to, and subscribes to the feature list
        /// so its edits are forwarded as this product's own change.
        /// </summary>
        public LicensedProduct()
        {
            offlineHours = 24;
            lastConnected = DateTime.MinValue;
            features = new CodeList();
            ((RangeCollectionBase)features).Changed += new RangeChangedHandler(OnFeaturesChanged);
        }
 
        static LicensedProduct()
        {
            substates = new List<string>();
            substates.Add(global::T.U(1664));
            substates.Add(global::T.U(1665));
            substates.Add(global::T.U(1666));
        }
 
        [Obsolete("Use the Disconnected substate instead.")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        public int FileState
        {
            get
            {
                return fileState;
            }
            set
            {
                // ValidateContext runs before the comparison, so even assigning an unchanged value
                // goes through its check; the other setters follow the same order.
                ValidateContext();
                if (this.fileState != value)
                {
                    fileState = value;
                    base.RaiseNamedChanged(global::T.U(1677));
                }
            }
        }

        [Browsable(false)]
        public DateTime LastConnected
        {
            get
            {
                return lastConnected;
            }
            set
            {
                ValidateContext();
                if (lastConnected != value)
                {
                    lastConnected = value;
                    base.RaiseNamedChanged(global::T.U(1678));
                }
            }
        }
 
        public int OfflineHours
        {
            get
            {
                return offlineHours;
            }
            set
            {
                ValidateContext();
                if (offlineHours != value)
                {
                    offlineHours = value;
                    base.RaiseNamedChanged(global::T.U(1679));
                }
            }
        }
 
        public override string DisplayName
        {
            get
            {
                return ResourceFormatter.Format(global::T.U(1680), new object[0]);
            }
        }
 
        /// <summary>
        /// Lists the associated custom substates.
        /// </summary>
        public override IList<string> Categories
        {
            get
            {
                // Returns the shared static list itself, so every instance exposes the same
                // object.
                return substates;
            }
        }

        public override string Tag
        {
            get
            {
                // Without a recorded substate, falls back to the key used for the third substate
                // entry.
                return substate ?? global::T.U(1666);
            }
        }
 
        /// <summary>
        /// Indicates whether this instance can only be used offline (disconnected).
        /// </summary>
        public bool Disconnected
        {
            get
            {
                return disconnected;
            }
            set
            {
                ValidateContext();
                if (disconnected != value)
                {
                    disconnected = value;
                    base.RaiseNamedChanged(global::T.U(1681));
                }
            }
        }

        public override string Description
        {
            get
            {
                return global::T.U(1682);
            }
        }

        public int FreeExecutions
        {
            get
            {
                return freeExecutions;
            }
            set
            {
                ValidateContext();
                if (freeExecutions != value)
                {
                    freeExecutions = value;
                    base.RaiseNamedChanged(global::T.U(1509));
                }
            }
        }

        public CodeList Features
        {
            get
            {
                return features;
            }
        }

        [Browsable(false)]
        public string ActivationUrl
        {
            get
            {
                return activationUrl;
            }
            set
            {
                ValidateContext();
                if (activationUrl != value)
                {
                    activationUrl = value;
                    base.RaiseNamedChanged(global::T.U(1683));
                }
            }
        }
 
        protected internal override void MakeReadOnly()
        {
            base.MakeReadOnly();
            // The feature list is a separate collection, so it is made read-only here after the
            // base state.
            features.MakeReadOnly();
        }
 
        public ConnectionState Evaluate(EvaluationContext context, bool force)
        {
            // Result comes from T with the same context and force and a null argument array.
            return this.T(context, force, (object[])null);
        }
 
        /// <summary>
        /// Asynchronously updates the status of the current license.
        /// </summary>
        public ValidationThread CreateSession(EvaluationContext context, bool force, EventHandler callback)
        {
            // RunEvaluation is wrapped as the thread's handler, with null in the argument position
            // and the callback passed on unchanged.
            return new ValidationThread(new RequestHandler(this.RunEvaluation), context, force, null, callback);
        }
 
        public bool CheckFeature(string name)
        {
            // Result comes from T with the feature name and a null X argument.
            return this.T(name, (X)null);
        }
 
        protected override ConnectionState EvaluateInternal(EvaluationContext context)
        {
            ConnectionState state = this.c(context);
            if (state != ConnectionState.Limited)
            {
                return state;
            }
            return ConnectionState.Limited;
        }
 
        private ConnectionState RunEvaluation(EvaluationContext context, bool force, object[] args)
        {
            ConnectionState state = Evaluate(context, true);
            if (state == ConnectionState.Disconnected)
            {
                return state;
            }
            // A Limited result records the first substate key, which Tag then reports; other
            // results leave substate as it was.
            if (state == ConnectionState.Limited)
            {
                substate = global::T.U(1664);
            }
            return state;
        }
 
        protected override bool ReadXmlContent(System.Xml.XmlReader reader)
        {
            // Leaves all fields untouched when the base content fails to read.
            if (!base.ReadXmlContent(reader))
            {
                return false;
            }
            // Clearing first makes a reread replace the feature list instead of appending to it.
            features.Clear();
            string value = reader.GetAttribute(global::T.U(1670));
            if (value != null)
            {
                fileState = SystemHelper.ParseIntText(value);
            }
            else
            {
                fileState = 0;
            }
            value = reader.GetAttribute(global::T.U(1457));
            if (value != null)
            {
                freeExecutions = SystemHelper.ParseIntText(value);
            }
            else
            {
                freeExecutions = 0;
            }
            // True only when the attribute equals the T.U(468) string; a missing attribute reads
            // as null and gives false.
            disconnected = (reader.GetAttribute(global::T.U(1671)) == global::T.U(468));
            // Offline hours, last connection and activation URL are read only for disconnected
            // products; otherwise they keep their current values.
            if (disconnected)
            {
                value = reader.GetAttribute(global::T.U(1672));
                if (value != null)
                {
                    offlineHours = SystemHelper.ParseIntText(value);
                }
                else
                {
                    this.offlineHours = 24;
                }
                value = reader.GetAttribute(global::T.U(1673));
                if (value != null)
                {
                    lastConnected = SystemHelper.ParseTimestamp(value);
                }
                else
                {
                    this.lastConnected = DateTime.MinValue;
                }
                // A missing attribute leaves the URL null, matching the writer, which skips null.
                this.activationUrl = reader.GetAttribute(global::T.U(1674));
            }
            // An empty element has no children, so stepping past it completes the content.
            if (reader.IsEmptyElement)
            {
                reader.Read();
                return true;
            }
            reader.Read();
            // IsStartElement skips whitespace, so the first non-start node is normally the end
            // tag; the loop reads past it and stops.
            while (!(reader.EOF))
            {
                if (reader.IsStartElement())
                {
                    string name = reader.Name;
                    if (name == global::T.U(1461))
                    {
                        value = reader.GetAttribute(global::T.U(466));
                        // A feature without its value attribute fails the whole read, keeping the
                        // features added so far.
                        if (value == null)
                        {
                            return false;
                        }
                        // HtmlDecode reverses the HtmlEncode applied in WriteXmlContent.
                        features.Add(SystemHelper.HtmlDecode(value));
                        reader.Read();
                    }
                    else if (name == global::T.U(598))
                    {
                        if (!ReadChild(reader))
                        {
                            return false;
                        }
                    }
                    else
                    {
                        reader.Skip();
                    }
                }
                else
                {
                    reader.Read();
                    break;
                }
            }
            return true;
        }
 
        protected override bool WriteXmlContent(System.Xml.XmlWriter writer, SigningKey signing)
        {
            // The base result is ignored; this method always reports success.
            base.WriteXmlContent(writer, signing);
            // All attributes are written before any child element, because XmlWriter cannot add
            // attributes to this element once a child has started.
            if (fileState != 0)
            {
                writer.WriteAttributeString(global::T.U(1670), fileState.ToString());
            }
            if (disconnected)
            {
                writer.WriteAttributeString(global::T.U(1671), global::T.U(468));
                // 24 is the default the reader restores, so only other values are written, such as
                // 48 written as "48".
                if (offlineHours != 24)
                {
                    writer.WriteAttributeString(global::T.U(1672), offlineHours.ToString());
                }
                if (activationUrl != null)
                {
                    writer.WriteAttributeString(global::T.U(1674), activationUrl);
                }
                if (lastConnected != DateTime.MinValue)
                {
                    writer.WriteAttributeString(global::T.U(1673), SystemHelper.FormatTimestamp(lastConnected));
                }
            }
            // Zero or negative counts are not written and read back as 0.
            if (freeExecutions > 0)
            {
                writer.WriteAttributeString(global::T.U(1457), freeExecutions.ToString());
            }
            // One child element per feature, its value HTML-encoded into a single attribute.
            foreach (string addedProduct in features)
            {
                writer.WriteStartElement(global::T.U(1461));
                writer.WriteAttributeString(global::T.U(466), SystemHelper.HtmlEncode(addedProduct));
                writer.WriteEndElement();
            }
            return true;
        }
 
        private void OnFeaturesChanged(object sender, LicenseChangedEventArgs args)
        {
            // Feature list changes are raised again under this product's own key, so listeners on
            // the product see them.
            ForwardChange(sender, global::T.U(1424), args);
        }
 
        private void OnActivity(object sender, System.EventArgs args)
        {
            // Stores the current local time as ticks under the T.U(1668) key.
            base.SetValue(global::T.U(1668), DateTime.Now.Ticks);
        }

        internal class Marker
        {
        }
    }
}
