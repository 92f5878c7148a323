namespace Lizenzierung
{
	/// <summary>
	/// list of layout nodes
	/// </summary>
	internal sealed partial class LayoutNodeCollection : RangeCollectionBase
	{
		/// <summary>
		/// creates an empty list
		/// </summary>
		public LayoutNodeCollection() : base()
		{
		}

		/// <summary>
		/// adds a range of nodes to the end of this list.
		/// </summary>
		public void AddRange(LayoutNode[] nodes)
		{
			// validate.
			if (nodes == null)
			{
				return;
			}

			// add each node.
			for (int ii = 0; ii < nodes.Length; ii++)
			{
				Add(nodes[ii]);
			}
		}

		/// <summary>
		/// copies a list of nodes
		/// </summary>
		public void AddRange(LayoutNodeCollection collection)
		{
			// validate.
			if (collection == null)
			{
				return;
			}

			// copy each node.
			foreach (LayoutNode node in collection)
			{
				Add(node);
			}
		}
	}
}
