namespace Tree.Controls
{
  /// <summary>
  /// Group node visual drawing a recoloured arrow bitmap.
  /// </summary>
  internal class BitmapGroupNode : GroupNodeVCbase
  {
    static BitmapGroupNode()
    {
    }

    public BitmapGroupNode()
    {
    }

    //--------------------------------------------------------------------------
    // DrawFocusIndication
    // ================
    /// <summary>
    /// Draws no focus indication.
    /// </summary>
    public override void DrawFocusIndication(TreeControl tc, Node n, System.Drawing.Graphics g, System.Drawing.Rectangle rect)
    {
    }

    //--------------------------------------------------------------------------
    // DrawArrowImage
    // ================
    /// <summary>
    /// Draws the up or down arrow of a group node with child nodes.
    /// </summary>
    public virtual void DrawArrowImage(TreeControl treeControl, Node n, System.Drawing.Graphics g, System.Drawing.Rectangle rect, System.Drawing.Color foreColor)
    {
      if (n.Nodes.VisibleCount <=0)
      {
        return;
      }

      int half_arrow_height = (rect.Height - _arrowHeightSpace) / 2;
      System.Drawing.Image arrowImage = (n.Expanded ? _upArrow : _downArrow);
      System.Drawing.Imaging.ColorMap map = new System.Drawing.Imaging.ColorMap(); 
      map.OldColor = System.Drawing.Color.White; 
      map.NewColor = foreColor; 
      _imageAttr.SetRemapTable(new System.Drawing.Imaging.ColorMap[] { map }, System.Drawing.Imaging.ColorAdjustType.Bitmap);

      g.DrawImage(arrowImage,
        new System.Drawing.Rectangle(rect.Left, rect.Top + half_arrow_height, _arrowWidth, _arrowHeight),
        0, 0, _arrowWidth, _arrowHeight,
        System.Drawing.GraphicsUnit.Pixel, _imageAttr);
    }
  }
}
