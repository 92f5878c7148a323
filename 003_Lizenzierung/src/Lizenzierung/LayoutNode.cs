/*
 * A node of a layout tree, holding its text, bounds, selection state, image, details, parent link
 * and a child collection. The parameterless constructor hooks the child collection's Changed
 * event, so the node is told when its children change.
 */
using System.Drawing;

namespace Lizenzierung
{
	/// <summary>
	/// one node of a layout tree
	/// </summary>
	internal sealed partial class LayoutNode
	{
		/// <summary>
		/// Position of the node; it starts empty.
		/// </summary>
		internal Rectangle Bounds = Rectangle.Empty;
		internal string TextValue;
		internal LayoutNodeCollection ChildrenValue = new LayoutNodeCollection();
		internal bool SelectedFlag;
		internal NodeDetails Details;
		/// <summary>
		/// Exposed only through the read-only Parent property, so it has to be assigned through
		/// this internal field.
		/// </summary>
		internal LayoutNode ParentNode;
		internal Bitmap ImageValue;

		public LayoutNode()
		{
			Bounds = Rectangle.Empty;
            // This subscription lives in the parameterless constructor so that the text
            // constructor, which chains to it, gets it as well.
            ChildrenValue.Changed += new RangeChangedHandler(this.OnChildrenChanged);
		}

		/// <summary>
		/// Chains to the parameterless constructor first, so the Changed hook is in place before
		/// the text is set.
		/// </summary>
		public LayoutNode(string text) : this()
		{
			TextValue = text;
		}

        /// <summary>
        /// text of the node
        /// </summary>
        public string Text
		{
			get
			{
				return TextValue;
			}
			set
			{
				TextValue = value;
			}
		}

		/// <summary>
		/// list with child nodes
		/// </summary>
		public LayoutNodeCollection Children
		{
			get
			{
				return ChildrenValue;
			}
		}

		public bool Selected
		{
			get
			{
				return SelectedFlag;
			}
			set
			{
				SelectedFlag = value;
			}
		}

		/// <summary>
		/// parent node
		/// </summary>
		public LayoutNode Parent
		{
			get
			{
				return ParentNode;
			}
		}

        public Bitmap Image
        {
            get
            {
                return ImageValue;
            }
            set
            {
                ImageValue = value;
            }
        }
    }
}
