using System;
using TELVORIX.Common;
using TELVORIX.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Windows.Forms;
using Microsoft.Win32;
using Tree.Controls;

namespace TELVORIX.Docking
{
    /// <summary>
    /// Provides a visual UI for the detail caption.
    /// </summary>
    public class WindowDetailCaptionOffice2003 : WindowDetailCaption
    {
		#region Static Values

        internal const int ButtonTopMargin = 3;
        internal const int ButtonBottomMargin = 6;
        internal const int ZeroOffset = 0;
        internal const int IconSpacing = 5;
        internal const int BitmapWidth = 12;
        internal const int BitmapHeight = 11;
        internal const int ButtonWidth = 14;
        internal const int ButtonHeight = 13;
        internal const int ButtonGap = 3;

        internal static ImageList ButtonImages = ResourceHelper.LoadBitmapStrip(typeof(WindowDetailCaptionOffice2003), "TELVORIX.Docking.Resources.DockTab.ButtonOffice2003.bmp",
                                                                         new Size(BitmapWidth, BitmapHeight),
                                                                         new Point(0,0));

        internal static int CaptionHeight;

        #endregion

        #region Button Indexes
        private enum CaptionButtonState
        {
            Normal = 0,
            Hover = 1,
            Pressed = 2,
            Disabled = 3,
            Checked = 4
        }
        #endregion

        #region Instance Values

        internal bool IsSideCaption;              // Is the caption vertical or horizontal
        internal ColorDetails ColorSettings;    // Provider of new captions colors
        #endregion

        /// <summary>
        /// Initializes a new instance of the WindowDetailCaptionOffice2003 class.
        /// </summary>
        /// <param name="manager">Reference to owning docking manager.</param>
        /// <param name="wc">Reference to owning window content.</param>
        /// <param name="closeHandler">Event handler for Close button.</param>
        /// <param name="restoreHandler">Event handler for window restoration.</param>
        /// <param name="invertAutoHideHandler">Event handler for auto-hide button.</param>
        /// <param name="contextHandler">Handler for context menu.</param>
        public WindowDetailCaptionOffice2003(DockingManager manager, WindowContent wc, 
                                EventHandler closeHandler, EventHandler restoreHandler, 
                                EventHandler invertAutoHideHandler,
                                ContextHandler contextHandler)
            : base(manager, wc, new Size(CaptionHeight, CaptionHeight),
                   closeHandler, restoreHandler, invertAutoHideHandler, contextHandler)
        {
            ColorSettings = new ColorDetails();
            IsSideCaption = false;

            // Setup to initial captionfont height
            UpdateCaptionHeight(manager.CaptionFont);

            // We need to monitor when the user changes any colors, as we use
            // these colors throughout this class
            SystemEvents.UserPreferenceChanged += new UserPreferenceChangedEventHandler(OnSystemUserPreferenceChanged);
        }

        /// <summary>
        /// Replace the default implementation provided by the base class.
        /// Used to apply property changes to the caption.
        /// </summary>
        public override void PropogateNameValue(TELVORIX.Common.PropogateName name, object value)
        {
            // Must always call the base class implementation!
            base.PropogateNameValue(name, value);

            // We need to know when various colors get changed so that we can
            // remap the caption button images to the new colors
            switch(name)
            {
                case PropogateName.CaptionFont:
                    // Update caption height
                    UpdateCaptionHeight((Font)value);
                    break;
                case PropogateName.ActiveTextColor:
                case PropogateName.InactiveTextColor:
                    // Recalculate the caption buttons
                    DefineButtonRemapping();

                    // Must redraw to show changes
                    Invalidate();
                    break;
            }
        }

        /// <summary>
        /// Gets access to the color details.
        /// </summary>
        public ColorDetails ColorDetails
        {
            get { return ColorSettings; }
        }

        /// <summary>
        /// Window receives focus.
        /// </summary>
        public override void WindowGotFocus()
        {
            // Redraw to get focus graphics and palette
            SetButtonState();
            Invalidate();
        }

        /// <summary>
        /// Window loses focus.
        /// </summary>
        public override void WindowLostFocus()
        {
            // Redraw to get focus graphics and palette
            SetButtonState();
            Invalidate();
        }

        /// <summary>
        /// Notification that full title text has changed.
        /// </summary>
        /// <param name="title">New title text.</param>
        public override void NotifyFullTitleText(string title)
        {
            Text = title;
            Invalidate();
        }

        /// <summary>
        /// Window state has changed.
        /// </summary>
        /// <param name="newState">New window state.</param>
        public override void ParentStateChanged(State newState)
        {
            switch(newState)
            {
                case State.DockTop:
                case State.DockBottom:
                    // Is side captions allowed?
                    if (DockingManager.AllowSideCaptions)
                    {
                        IsSideCaption = true;
                        Dock = DockStyle.Left;
                    }
                    else
                    {
                        IsSideCaption = false;
                        Dock = DockStyle.Top;
                    }
                    break;
                case State.Floating:
                case State.DockLeft:
                case State.DockRight:
                    IsSideCaption = false;
                    Dock = DockStyle.Top;
                    break;
            }

            _floating = (ParentWindow.State == State.Floating);

            // Redo the captions buttons for the new orientation
            RecalculateButtons();
            Invalidate();
        }

        /// <summary>
        /// Notification that the instance is being removed from a parent.
        /// </summary>
        /// <param name="parent">Reference to parent window.</param>
        public override void RemovedFromParent(Window parent)
        {
            // Remove the size of the caption from the mininal size
            if ((parent != null) && (Dock != DockStyle.None))
            {
                // Cache current minimum size of the parent
                Size size = parent.MinimalSize;

                // If docked on left then account for width
                if (Dock == DockStyle.Left)
                    size.Width -= CaptionHeight;
                else
                    size.Height -= CaptionHeight;

                // Update the minimum size of window to account for caption
                parent.MinimalSize = size;
            }
        }

        /// <summary>
        /// Notification that the instance is being added to a parent.
        /// </summary>
        /// <param name="parent">Reference to parent window.</param>
        public override void AddedToParent(Window parent)
        {
            // Increment the size of the caption to the mininal size
            if ((parent != null) && (Dock!= DockStyle.None))
            {
                // Cache current minimum size of the parent
                Size size = parent.MinimalSize;

                // If docked on left then account for width
                if (Dock == DockStyle.Left)
                    size.Width += CaptionHeight;
                else
                    size.Height += CaptionHeight;

                // Update the minimum size of window to account for caption
                parent.MinimalSize = size;
            }
        }


        /// <summary>
        /// Gets access to the images used for detail caption.
        /// </summary> 
        protected override ImageList Images
        {
            get { return ButtonImages; }
        }

        /// <summary>
        /// Used to cleanup all resources.
        /// </summary>
        /// <param name="disposing">Called from explicit Dispose call.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                // Stop monitoring changes of the user preferences
                SystemEvents.UserPreferenceChanged -= new UserPreferenceChangedEventHandler(OnSystemUserPreferenceChanged);

                ColorSettings.Dispose();
            }

            base.Dispose(disposing);
        }

        /// <summary>
        /// Overrides form standard mouse handling to provide resize logic.
        /// </summary>
        /// <param name="e">Details about the mouse event.</param>  
        protected override void OnMouseMove(MouseEventArgs e)
        {
            Form form = FindForm();

            // No point in allowing resizing while the form is not focused
            if ((form != null) && form.ContainsFocus)
            {
                // Test for the vertical sizing scenario
                if ((!IsSideCaption && (e.X < 9)) ||
                    (IsSideCaption && (e.Y > (Height - (ButtonTopMargin + ButtonBottomMargin))))) 
                {
                    // Show all direction resize cursor
                    Cursor = Cursors.SizeAll;
                }
                else
                {
                    // Reset to default cursor
                    Cursor = Cursors.Default;
                }
            }
            else
            {
                // Reset to default cursor
                Cursor = Cursors.Default;
            }

            // Allow base class processing
            base.OnMouseMove(e);
        }
    
        /// <summary>
        /// Handles the mouse leave event.
        /// </summary>
        /// <param name="e">Event arguments.</param> 
        protected override void OnMouseLeave(EventArgs e)
        {
            // Ensure the cursor is put back to the default setting
            Cursor = Cursors.Default;

            base.OnMouseLeave (e);
        }

        /// <summary>
        /// Define the remapping values for the caption button palette
        /// </summary>
        protected override void DefineButtonRemapping()
        {
            // Button mapping on highlight for active caption bar
            ColorMap cmap1 = new ColorMap();
            cmap1.OldColor = Color.Black;
            cmap1.NewColor = DockingManager.ActiveTextColor;

            // Button mapping on non-highlight for inactive caption bar
            ColorMap cmap2 = new ColorMap();
            cmap2.OldColor = Color.Black;
            cmap2.NewColor = DockingManager.InactiveTextColor;

            // Setup remapping color tables
            _imageAttributesNormal.SetRemapTable(new ColorMap[] {cmap1}, ColorAdjustType.Bitmap);
            _imageAttributesNoFocus.SetRemapTable(new ColorMap[] {cmap2}, ColorAdjustType.Bitmap);
        }

       /// <summary>
        /// Handle the need to create or remove the maximize button.
        /// </summary>
        protected override void OnAddMaximizeInterface()
        {
            if (_buttonMaximize != null)
            {
                _buttonMaximize.Size = new Size(ButtonWidth, ButtonHeight);
                _buttonMaximize.Style = VisualStyle.Office2003;
                _buttonMaximize.ImageAttributes = _imageAttributesNoFocus;
                SetButtonState();
                Invalidate();
            }
        }

        /// <summary>
        /// Update the Auto hide images.
        /// </summary>
        protected override void UpdateAutoHideImage()
        {
            if (_pinned)
                _buttonAutoHide.Image = Images.Images[(int)CaptionButtonState.Checked];
            else
                _buttonAutoHide.Image = Images.Images[(int)CaptionButtonState.Disabled];
        }

        /// <summary>
        /// Update the maximized images.
        /// </summary>
        protected override void UpdateMaximizeImage()
        {
            // Do we have a maximize/restore button setup
            if ((_buttonMaximize != null) && (_fullGenerator != null))
            {
                // Ask generator if window can be maximized
                bool maximizeAvailable = _fullGenerator.IsMaximizeAvailable();

                if (!maximizeAvailable)
                {
                    if (_buttonMaximize.Visible)
                        _buttonMaximize.Hide();
                }
                else
                {
                    // What is the maximized state of the window
                    bool maximized = _fullGenerator.IsWindowMaximized(ParentWindow);

                    // Need to show the button?
                    if (!_buttonMaximize.Visible)
                        _buttonMaximize.Show();

                    if (maximized)
                        _buttonMaximize.Image = Images.Images[(int)CaptionButtonState.Pressed];
                    else
                        _buttonMaximize.Image = Images.Images[(int)CaptionButtonState.Hover];
                }
            }
        }

        /// <summary>
        /// Set the new state of the buttons.
        /// </summary>
        protected void SetButtonState()
        {
            // Only do this if we know the window
            if (ParentWindow != null)
            {
                // Should the window be drawn using focused palette, ignore if a dock tab
                if (ParentWindow.ContainsFocus && (!DockingManager.IsActiveAndVisibleTab))
                {
                    _buttonClose.ImageAttributes = _imageAttributesNormal;
                    _buttonClose.Invalidate();

                    if (_buttonAutoHide != null)
                    {
                        _buttonAutoHide.ImageAttributes = _imageAttributesNormal;
                        _buttonAutoHide.Invalidate();
                    }

                    if (_buttonMaximize != null)
                    {
                        _buttonMaximize.ImageAttributes = _imageAttributesNormal;
                        _buttonMaximize.Invalidate();
                    }
                }
                else
                {  
                    _buttonClose.ImageAttributes = _imageAttributesNoFocus;
                    _buttonClose.Invalidate();
    
                    if (_buttonAutoHide != null)
                    {
                        _buttonAutoHide.ImageAttributes = _imageAttributesNoFocus;
                        _buttonAutoHide.Invalidate();
                    }

                    if (_buttonMaximize != null)
                    {
                        _buttonMaximize.ImageAttributes = _imageAttributesNoFocus;
                        _buttonMaximize.Invalidate();
                    }
                }
            }
        }

        /// <summary>
        /// Recalculate open buttons for new orientation.
        /// </summary>
        protected override void RecalculateButtons()
        {
            if (IsSideCaption)
            {
                int center = (Width - ButtonWidth) / 2 + 1;

                int y = ButtonTopMargin;

                if (_buttonClosePossible)
                {
                    _buttonClose.SetBounds(center, y, ButtonWidth, ButtonHeight);
                    _buttonClose.Anchor = AnchorStyles.Top;
                    _buttonClose.Show();
                    y += ButtonHeight;
                }
                else
                {
                    _buttonClose.Hide();
                }

                if (_autoHide && !_floating)
                {
                    _buttonAutoHide.SetBounds(center, y, ButtonWidth, ButtonHeight);
                    _buttonAutoHide.Anchor = AnchorStyles.Top;
                    _buttonAutoHide.Show();
                    y += ButtonHeight;

                    // Which pinned image do we need?
                    UpdateAutoHideImage();
                }
                else
                    _buttonAutoHide.Hide();

                if (_buttonMaximize != null)
                {
                    _buttonMaximize.SetBounds(center, y, ButtonWidth, ButtonHeight);
                    _buttonMaximize.Anchor = AnchorStyles.Top;
                    y += ButtonHeight;

                    // Which restore image do we need
                    UpdateMaximizeImage();
                }
            }
            else
            {
                int x = Width - ButtonWidth - ButtonGap;
                int center = (Height - ButtonHeight) / 2;
            
                if (_buttonClosePossible)
                {
                    _buttonClose.SetBounds(x, center, ButtonWidth, ButtonHeight);
                    _buttonClose.Anchor = AnchorStyles.Right;
                    _buttonClose.Show();
                    x -= ButtonWidth;
                }
                else
                {
                    _buttonClose.Hide();
                }

                // If there is not an enclosing floating window then show this button
                if (_autoHide && !_floating)
                {
                    _buttonAutoHide.SetBounds(x, center, ButtonWidth, ButtonHeight);
                    _buttonAutoHide.Anchor = AnchorStyles.Right;
                    _buttonAutoHide.Show();
                    x -= ButtonWidth;

                    // Which pinned image do we need?
                    UpdateAutoHideImage();
                }
                else
                    _buttonAutoHide.Hide();

                if (_buttonMaximize != null)
                {
                    _buttonMaximize.SetBounds(x, center, ButtonWidth, ButtonHeight);
                    _buttonMaximize.Anchor = AnchorStyles.Right;
                    x -= ButtonWidth;
                    
                    // Which restore image do we need
                    UpdateMaximizeImage();
                }
            }
        }
        
        /// <summary>
        /// Create the maximize button instance.
        /// </summary>
        protected override void CreateMaxButton()
        {
            // Create the maximize button
            _buttonMaximize = DockingManager.Factory.CreateOffice2003CaptionButton(this);
        }

        /// <summary>
        /// Create the button instances.
        /// </summary>
        protected override void CreateButtons()
        {
            // Create the close button
            if (_buttonClose == null)
            {
                _buttonClose = DockingManager.Factory.CreateOffice2003CaptionButton(this); 
                _buttonClose.Image = Images.Images[(int)CaptionButtonState.Normal]; 
                _buttonClose.Style = VisualStyle.Office2003;

                // Create the auto hide button
                _buttonAutoHide = DockingManager.Factory.CreateOffice2003CaptionButton(this);
                _buttonAutoHide.Image = Images.Images[(int)CaptionButtonState.Disabled]; 
                _buttonAutoHide.Style = VisualStyle.Office2003;

                _buttonClose.Size = new Size(ButtonWidth, ButtonHeight);
                _buttonAutoHide.Size = new Size(ButtonWidth, ButtonHeight);

                _buttonClose.Anchor = AnchorStyles.Right;
                _buttonAutoHide.Anchor = AnchorStyles.Right;

                // Set starting positions of the buttons
                _buttonClose.Location = new Point(CaptionHeight - (ButtonWidth + ButtonGap),
                                                  (CaptionHeight - ButtonHeight) / 2);
                _buttonAutoHide.Location = new Point(CaptionHeight - 22,
                                                     (CaptionHeight - ButtonHeight) / 2);

                // Initialize to the non focused palette
                _buttonClose.ImageAttributes = _imageAttributesNoFocus;
                _buttonAutoHide.ImageAttributes = _imageAttributesNoFocus;

                // Add to controls collection
                Controls.Add(_buttonClose);
                Controls.Add(_buttonAutoHide);
            }

            // Create the maximize button
            base.CreateButtons();
        }

        /// <summary>
        /// Update the caption height from new caption font.
        /// </summary>
        /// <param name="captionFont">New caption font.</param>
        protected void UpdateCaptionHeight(Font captionFont)
        {
            // New caption height needs to be ten pixels bigger than the caption font
            CaptionHeight = (int)captionFont.GetHeight() + 10;

            // Can never make the captions too small
            int minButtons = (IsSideCaption ? (ButtonWidth + 1) : (ButtonHeight + 1));

            if (CaptionHeight < minButtons)
                CaptionHeight = minButtons;

            // We need to reconfigure the minimum size for the control
            Size = new Size(CaptionHeight, CaptionHeight);
            RecalculateButtons();
            Invalidate();
        }

        /// <summary>
        /// Overrides the OnPaintBackground to prevent default processing intefering.
        /// </summary>
        /// <param name="e">Details of the paint event.</param>
        protected override void OnPaintBackground(PaintEventArgs e)
        {
            // Do not call base class, we paint the entire area in the OnPaint method
        }

        private void OnSystemUserPreferenceChanged(object sender, UserPreferenceChangedEventArgs e)
        {
            ColorSettings.Reset();
        }
    }
}
