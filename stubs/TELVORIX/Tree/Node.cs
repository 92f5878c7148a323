// Stand-in for the TELVORIX control suite's tree nodes: Node, its child collection and GroupColoring.
using System.Collections.ObjectModel;

namespace Tree.Controls
{
    public enum GroupColoring
    {
        None,
        Office,
        Office2007BlueLight,
        Office2007BlueDark,
        Office2007SilverLight,
        Office2007SilverDark,
        Office2007BlackLight,
        Office2007BlackDark
    }

    public class Node
    {
        public Node(string text)
        {
            Text = text;
            Visible = true;
            Nodes = new NodeCollection();
        }

        public string Text { get; private set; }

        public bool Visible { get; set; }

        public bool Expanded { get; set; }

        public bool IsSelected { get; set; }

        public NodeCollection Nodes { get; private set; }
    }

    public class NodeCollection : Collection<Node>
    {
        /// <summary>The number of child nodes that are shown.</summary>
        public int VisibleCount
        {
            get
            {
                int count = 0;
                foreach (Node n in this)
                    if (n.Visible)
                        count++;
                return count;
            }
        }
    }
}
