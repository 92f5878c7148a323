using System;
using System.Drawing;
using System.Xml;

namespace Lizenzierung
{
    /// <summary>
    /// Colour theme of the licence pages: the colours of a ColorScheme computed from one base colour.
    /// </summary>
    [Serializable]
    internal sealed class ColorDefaults
    {
        internal static readonly Color DefaultBaseColor = Color.FromArgb(58, 110, 180);

        internal readonly ColorScheme Scheme = new ColorScheme();

        public ColorDefaults(Color baseColor)
        {
            Scheme.ApplyBaseColor(baseColor, true);
        }

        /// <summary>
        /// occurs when a colour of the theme changes
        /// </summary>
        public event RangeChangedHandler Changed
        {
            add { Scheme.Changed2 += value; }
            remove { Scheme.Changed2 -= value; }
        }

        public Color this[string name]
        {
            get { return Scheme[name]; }
        }

        /// <summary>
        /// writes the colours that differ from those of the base colour
        /// </summary>
        public bool Save(XmlWriter writer, SigningKey signing)
        {
            return Scheme.WriteXml(writer, signing);
        }
    }
}
