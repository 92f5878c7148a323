/*
 * Draws an Office style group node: a one pixel frame around the focused group and an antialiased
 * chevron near the right edge whose direction shows whether the node is expanded. The static
 * constructor fills shared arrow bitmaps, sizes and an image attribute object, which the bitmap
 * based group drawing also reads. Colours come either from the Office 2007 colour table, when
 * GroupColoring is one of the six Office2007 values, or from GetGroupColouringOffice for other
 * colourings, with fixed fallbacks when GroupColoring is None.
 */
namespace Tree.Controls
{
  /// <summary>
  /// Group node visual drawing an Office style expand/collapse chevron.
  /// </summary>
  internal class OfficeGroupNode : GroupNodeVCbase
  {
    /// <summary>
    /// Half of ArrowSize; adding it to the chevron box's top-left corner gives the box centre.
    /// </summary>
    internal const int ArrowHalfSize = 8;
    internal const int ArrowSize = 16;

    /// <summary>
    /// Runs once per type and fills shared state: the up and down arrow bitmaps, a 16 pixel arrow
    /// size, that size plus a 2 pixel margin, and one ImageAttributes instance.
    /// </summary>
    static OfficeGroupNode()
    {
      _upArrow   = TELVORIX.Common.ResourceHelper.LoadBitmap(typeof(GroupNodeVCbase),"Controls.Resources.UpArrow.bmp", System.Drawing.Point.Empty);
      _downArrow = TELVORIX.Common.ResourceHelper.LoadBitmap(typeof(GroupNodeVCbase),"Controls.Resources.DownArrow.bmp", System.Drawing.Point.Empty);

      _arrowWidth       = ArrowSize; 
      _arrowHeight           = ArrowSize; 
      // The 2 extra pixels are spacing, so callers centring the arrow subtract 18 rather than 16
      // from the row height.
      _arrowWidthSpace  = _arrowWidth  + 2; 
      _arrowHeightSpace = _arrowHeight + 2; 
      // A single instance is shared by every draw; the bitmap drawing replaces its remap table
      // before each use.
      _imageAttr = new System.Drawing.Imaging.ImageAttributes();
    }

    public OfficeGroupNode()
    {
    }

    //--------------------------------------------------------------------------
    // DrawFocusIndication
    // ================
    /// <summary>
    /// Draws a frame around the focused group node.
    /// </summary>
    public override void DrawFocusIndication(TreeControl tc, Node n, System.Drawing.Graphics g, System.Drawing.Rectangle rect)
    {
 			// With no group colouring nothing is drawn, so no focus frame appears.
 			if (tc.GroupColoring != GroupColoring.None)
      {
        System.Drawing.Color backColor1 = System.Drawing.Color.Empty;
        System.Drawing.Color foreColor  = System.Drawing.Color.Empty;
        switch(tc.GroupColoring)
        {
          case GroupColoring.Office2007BlueLight:
          case GroupColoring.Office2007BlueDark:
          case GroupColoring.Office2007SilverLight:
          case GroupColoring.Office2007SilverDark:
          case GroupColoring.Office2007BlackLight:
          case GroupColoring.Office2007BlackDark:
            foreColor  = TELVORIX.Common.Office2007ColorTable.TitleBorderColorLight(VisualStyleFromGroupColouring(tc.GroupColoring));
            break;
          default:
            // Focus is drawn as not selected but hot, and the frame colour is the second colour
            // that GetGroupColouringOffice returns.
            GetGroupColouringOffice(tc, false, true, ref backColor1, ref foreColor);
            break;
        }

        // Insets the frame by one pixel on each side: rect (0,0,100,20) gives bodyRect
        // (1,1,98,18), so the lines run from x 1 to 99 and y 1 to 19.
        System.Drawing.Rectangle bodyRect = rect;
        bodyRect.X      += 1; 
        bodyRect.Y      += 1; 
        bodyRect.Height -= 2; 
        bodyRect.Width  -= 2; 

        System.Drawing.Pen pen = new System.Drawing.Pen(foreColor);
        try
        {
          g.DrawLine(pen, bodyRect.Left , bodyRect.Top   , bodyRect.Right, bodyRect.Top);
          g.DrawLine(pen, bodyRect.Right, bodyRect.Top   , bodyRect.Right, bodyRect.Bottom);
          g.DrawLine(pen, bodyRect.Left , bodyRect.Top   , bodyRect.Left,  bodyRect.Bottom);
          g.DrawLine(pen, bodyRect.Left , bodyRect.Bottom, bodyRect.Right, bodyRect.Bottom);
        }
        finally
        {
          // Disposing in finally releases the GDI pen even if a DrawLine call throws.
          pen.Dispose();
        }
      }
    }

    //--------------------------------------------------------------------------
    // DrawExpandCollapseIcon
    // ================
    /// <summary>
    /// Draws the expand/collapse chevron of a group node with child nodes.
    /// </summary>
    public virtual void DrawExpandCollapseIcon(TreeControl treeControl, Node n, System.Drawing.Graphics g, System.Drawing.Rectangle rect, System.Drawing.Color foreColor)
    {
      // Nodes without visible children get no chevron.
      if (n.Nodes.VisibleCount <=0)
      {
        return;
      }

      // The caller's smoothing mode is saved here and restored at the end, so the antialiasing
      // only affects the chevron.
      System.Drawing.Drawing2D.SmoothingMode smoothingMode = g.SmoothingMode;
      g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;

      System.Drawing.Pen pen = new System.Drawing.Pen(ExpandedColor(treeControl, n), 1.5f);
      System.Drawing.Point center;


      int h  = rect.Height;

      // Top-left of a 16 by 16 box set 5 pixels in from the right edge and vertically centred,
      // minus one: rect (0,0,200,24) gives (179, 3).
      System.Drawing.Point point    = new System.Drawing.Point(rect.Right-ArrowSize - 5, rect.Top + (h-ArrowSize)/2 - 1);
      if (treeControl.GroupColoring != GroupColoring.None)
      {
        bool hoted = (treeControl.GroupHotTrack && (treeControl.TrackingNode == n));
        System.Drawing.Color backColor2 = System.Drawing.Color.Empty;
        System.Drawing.Color borderColor = System.Drawing.Color.Empty;
        switch(treeControl.GroupColoring)
        {
          case GroupColoring.Office2007BlueLight:
          case GroupColoring.Office2007BlueDark:
          case GroupColoring.Office2007SilverLight:
          case GroupColoring.Office2007SilverDark:
          case GroupColoring.Office2007BlackLight:
          case GroupColoring.Office2007BlackDark:
            borderColor = TELVORIX.Common.Office2007ColorTable.TitleBorderColorLight (VisualStyleFromGroupColouring(treeControl.GroupColoring));
            break;
          default:
            GetGroupColouringOffice(treeControl, n.IsSelected, hoted, ref borderColor, ref backColor2);
            break;
        }
      }

      pen.Dispose();

      // Only for Office2007 themed
      if (n.Expanded)
      {
        pen   = new System.Drawing.Pen(FocusForeColor (treeControl, n), 1.5f);
        // Expanded nodes get an upward caret: with point (179,3) the apex is (187,9) and the arms
        // end at (184,12) and (190,12).
        center = new System.Drawing.Point(point.X +ArrowHalfSize, point.Y  +ArrowHalfSize -2);
        g.DrawLine(pen, center, new System.Drawing.Point(center.X-3, center.Y+3));
        g.DrawLine(pen, center, new System.Drawing.Point(center.X+3, center.Y+3));
      }
      else
      {
        pen   = new System.Drawing.Pen(FocusForeColor (treeControl, n), 1.5f);
        // Collapsed nodes get a downward V: the apex moves to (187,13) and the arms rise to
        // (184,10) and (190,10).
        center = new System.Drawing.Point(point.X + ArrowHalfSize, point.Y  + ArrowHalfSize +2);
        g.DrawLine(pen, center, new System.Drawing.Point(center.X-3, center.Y-3));
        g.DrawLine(pen, center, new System.Drawing.Point(center.X+3, center.Y-3));
      }
      pen.Dispose();

      g.SmoothingMode = smoothingMode;
    }


    /// <summary>
    /// Picks the dark title border colour for Office2007 colourings, LightGray when colouring is
    /// off, and otherwise the first colour from GetGroupColouringOffice for the node's selection
    /// and hot state.
    /// </summary>
    private System.Drawing.Color ExpandedColor(TreeControl treeControl, Node n)
    {
      System.Drawing.Color result = System.Drawing.Color.Empty;
      if (treeControl.GroupColoring != GroupColoring.None)
      {
        // A node counts as hot only when hot tracking is on and it is the node currently under
        // tracking.
        bool hoted = (treeControl.GroupHotTrack && (treeControl.TrackingNode == n));
        System.Drawing.Color backColor2 = System.Drawing.Color.Empty;

        switch(treeControl.GroupColoring)
        {
          case GroupColoring.Office2007BlueLight:
          case GroupColoring.Office2007BlueDark:
          case GroupColoring.Office2007SilverLight:
          case GroupColoring.Office2007SilverDark:
          case GroupColoring.Office2007BlackLight:
          case GroupColoring.Office2007BlackDark:
            result = TELVORIX.Common.Office2007ColorTable.TitleBorderColorDark(VisualStyleFromGroupColouring(treeControl.GroupColoring));
            break;
          default:
            GetGroupColouringOffice(treeControl,n.IsSelected, hoted, ref result, ref backColor2);
            break;
        }
      }
      else
      {
        result = System.Drawing.Color.LightGray;
      }
      return result;
    }

    /// <summary>
    /// Gives the chevron's stroke colour: the active title light colour for Office2007 colourings,
    /// the first colouring result for other colourings, and the node's normal fore colour when
    /// colouring is off.
    /// </summary>
    private System.Drawing.Color FocusForeColor(TreeControl treeControl, Node n)
    {
      System.Drawing.Color result = System.Drawing.Color.Empty;
      if (treeControl.GroupColoring != GroupColoring.None)
      {
        bool hoted = (treeControl.GroupHotTrack && (treeControl.TrackingNode == n));

        System.Drawing.Color backColor2 = System.Drawing.Color.Empty;
        switch(treeControl.GroupColoring)
        {
          case GroupColoring.Office2007BlueLight:
          case GroupColoring.Office2007BlueDark:
          case GroupColoring.Office2007SilverLight:
          case GroupColoring.Office2007SilverDark:
          case GroupColoring.Office2007BlackLight:
          case GroupColoring.Office2007BlackDark:
            result = TELVORIX.Common.Office2007ColorTable.TitleActiveLight(VisualStyleFromGroupColouring(treeControl.GroupColoring));
            break;
          default:
            GetGroupColouringOffice(treeControl, n.IsSelected, hoted, ref result, ref backColor2);
            break;
        }
      }
      else
      {
        result = GetForeColor(treeControl, n, false, n.IsSelected);
      }
      return result;
    }

    /// <summary>
    /// Returns the system highlight colour regardless of control or node state.
    /// </summary>
    private System.Drawing.Color FocusBackColor()
    {
      return System.Drawing.SystemColors.Highlight;
    }
  }
}
