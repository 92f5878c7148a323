/*
 * The base control for wizard pages. It keeps the host object and the PageNavigator, and hands
 * control placement, header text, navigation and dialogs to the navigator. It raises Changed on
 * the control's own thread, and it marshals error dialogs from worker threads to that thread.
 * Subclasses add behaviour by overriding the empty hooks OnContextLoaded, OnActivate,
 * OnSafeToChange, Run and OnShortcutKey.
 */
using System;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace Lizenzierung
{
    internal partial class PageBase : System.Windows.Forms.UserControl
    {
        /// <summary>
        /// Holds the parameters stored by Open when a child page is started.
        /// </summary>
        internal PageParameters ResultHandlerValue;
        /// <summary>
        /// Set by Open from activateWithBackButton; true means the back button is treated like
        /// forward.
        /// </summary>
        internal bool ModalValue;
        internal EventHandler ChangedHandler;
        internal PageNavigator NavigatorValue;
        internal XmlPersistable HostValue;

        /// <summary>
        /// Set through the Busy property, which also passes the value on to the navigator.
        /// </summary>
        internal bool BusyValue;
        internal bool ShowHeaderValue = true;
        internal bool AllowCancelValue = true;

        /// <summary>
        /// Turns on full double buffering with user painting and sets the default page size of
        /// 684x421 with 8 pixels of padding. The host is stored first, before any other setup runs.
        /// </summary>
        protected PageBase(XmlPersistable limit) : base()
        {
            HostValue = limit;

            // this control is fully double buffered
            SetStyle(ControlStyles.ContainerControl | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer, true);

            this.Size = new Size(684, 421);
            this.BackColor = ColorDefaults.DefaultBaseColor;
            this.DockPadding.All = 8;

            // Turning this style off means the page's BackColor must stay opaque; WinForms throws
            // ArgumentException when a transparent BackColor is set on a control that lacks this
            // style.
            SetStyle(ControlStyles.SupportsTransparentBackColor, false);

            this.BackgroundImageLayout = ImageLayout.None;
        }

        /// <summary>
        /// Gives the designer a constructor with no arguments; the host is null in that case.
        /// </summary>
        private PageBase() : this(null)
        {
            // required for designer
        }

        /// <summary>
        /// occurs when the status of the control may have changed
        /// </summary>
        public event EventHandler Changed
        {
            // A lock-free add. It reads the current delegate, builds a combined one, and stores it
            // only if the field still holds what was read. If another thread changed the field in
            // between, CompareExchange returns the newer value and the loop tries again with it.
            add
            {
                EventHandler x1 = ChangedHandler;
                EventHandler x2;
                do
                {
                    x2 = x1;
                    EventHandler x3 = (EventHandler)System.Delegate.Combine(x2, value);
                    x1 = System.Threading.Interlocked.CompareExchange<EventHandler>(ref ChangedHandler, x3, x2);
                }
                while ((object)x1 != (object)x2);
            }
            // Mirrors add: it removes the handler and retries until no other thread has replaced
            // the delegate between the read and the swap.
            remove
            {
                EventHandler x1 = ChangedHandler;
                EventHandler x2;
                do
                {
                    x2 = x1;
                    EventHandler x3 = (EventHandler)System.Delegate.Remove(x2, value);
                    x1 = System.Threading.Interlocked.CompareExchange<EventHandler>(ref ChangedHandler, x3, x2);
                }
                while ((object)x1 != (object)x2);
            }
        }

        /// <summary>
        /// raises the changed event on the thread of the control
        /// </summary>
        protected internal virtual void OnChanged(EventArgs args)
        {
            // From another thread, Invoke runs HandleChanged on the UI thread and blocks the
            // caller until all handlers have returned.
            if (InvokeRequired)
            {
                var callback = new EventHandler(this.HandleChanged);
                this.Invoke(callback, new object[] { this, args });
                return;
            }
            this.HandleChanged(this, args);
        }

        /// <summary>
        /// UpdateState runs first so that handlers see the updated state. Invalidate(true) comes
        /// last and also repaints the child controls.
        /// </summary>
        private void HandleChanged(object sender, EventArgs e)
        {
            this.UpdateState();
            if (ChangedHandler != null)
            {
                ChangedHandler(this, e);
            }
            this.Invalidate(true);
        }

        public PageNavigator Navigator
        {
            get
            {
                return NavigatorValue;
            }
        }

        public XmlPersistable Host
        {
            get
            {
                return HostValue;
            }
        }

        public virtual bool Busy
        {
            get
            {
                return BusyValue;
            }
            set
            {
                BusyValue = value;
                // With no navigator yet, the flag is only stored.
                if (NavigatorValue != null)
                {
                    NavigatorValue.SetBusy(value);
                }
            }
        }

        /// <summary>
        /// Read-only here. ShowHeaderValue starts true and only code with access to the internal
        /// field changes it.
        /// </summary>
        public bool ShowHeader
        {
            get
            {
                return ShowHeaderValue;
            }
        }

        public bool AllowCancel
        {
            get
            {
                return AllowCancelValue;
            }
            set
            {
                AllowCancelValue = value;
            }
        }

        /// <summary>
        /// All painting is done by PaintPage. base.OnPaint is not called, so handlers attached to
        /// this page's own Paint event are not raised by this override.
        /// </summary>
        protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
        {
            this.PaintPage(e);
        }

        protected internal virtual void OnContextLoaded(EvaluationContext context)
        {
        }

        /// <summary>
        /// Pages that can run work must override this; the base version always throws
        /// NotSupportedException.
        /// </summary>
        protected internal virtual void Run()
        {
            throw new NotSupportedException(StringTable.Get(903));
        }

        protected internal virtual void OnSafeToChange(bool safeToChange)
        {
        }

        /// <summary>
        /// Passes -1 as the left position.
        /// </summary>
        protected Button CreateButton(string messageId)
        {
            return this.CreateButton(messageId, -1);
        }

        /// <summary>
        /// Creates a navigator label. When messageId is null the parameter is used as the text
        /// directly; otherwise the text is formatted from the message id. The label is added while
        /// AutoSize is on, so its natural width can be measured. AutoSize is then turned off and
        /// the size fixed at a height of 32 with 8 extra pixels of width; a label measured at 100
        /// pixels ends up 108x32 at Top 0.
        /// </summary>
        protected Label CreateLabel(string messageId, string parameter, Image image, int left)
        {
            StyledLabel label = new StyledLabel();
            label.Text = messageId == null ? parameter : ResourceFormatter.Format(messageId);
            label.Parameter = parameter;
            label.Image = image;
            label.AutoSize = true;
            label.TextAlign = ContentAlignment.MiddleLeft;
            label.BackColor = Color.Transparent;
            label.StyleKeys = new string[] { StringTable.Get(904), StringTable.Get(905) };
            label.Top = -1;
            this.AddControl(label, left);
            int checkWidth = label.Width;
            label.AutoSize = false;
            label.Height = 32;
            label.Width = checkWidth + 8;
            label.Top = 0;
            return label;
        }

        protected Label CreateLabel(string messageId, string parameter, Image image)
        {
            return this.CreateLabel(messageId, parameter, image, -1);
        }

        /// <summary>
        /// This and the other forwarding helpers below use NavigatorValue without a null check. It
        /// must be set before they are called, or they throw NullReferenceException.
        /// </summary>
        protected void AddControl(Control control, int left)
        {
            NavigatorValue.AddControl(control, left);
        }

        protected void AddControl(Control control)
        {
            NavigatorValue.AddControl(control, -1);
        }

        protected void Reset()
        {
            NavigatorValue.ResetControls();
        }

        protected void SetText(string label, string detail)
        {
            NavigatorValue.SetText(label, detail);
        }

        protected void Navigate(LicenseState buttonsToShow)
        {
            NavigatorValue.Navigate(buttonsToShow);
        }

        /// <summary>
        /// Passes false as the third argument.
        /// </summary>
        public void Show(string childType, PageParameters parameters)
        {
            this.Show(childType, parameters, false);
        }

        /// <summary>
        /// starts a child step and takes back forward/back actions in this case
        /// </summary>
        /// <param name="child">step that should be activated</param>
        /// <param name="parameters">given parameters</param>
        /// <param name="activateWithBackButton">if true back button is handled like forward</param>
        protected void Open(PageBase child, PageParameters parameters, bool activateWithBackButton)
        {
            // The parameters and the modal flag are stored before the navigator opens the child,
            // so they are already set when the child becomes active.
            ResultHandlerValue = parameters;
            ModalValue = activateWithBackButton;
            NavigatorValue.Open(child, true);
        }

        protected void Open(PageBase child, PageParameters parameters)
        {
            this.Open(child, parameters, false);
        }

        protected internal virtual void OnActivate()
        {
        }

        protected DialogResult ShowDialog(Form form)
        {
            return NavigatorValue.ShowDialog(form);
        }

        /// <summary>
        /// shows a message box
        /// </summary>
        /// <param name="exceptionOrDefaultMessage">default message to show if ex is null</param>
        /// <param name="ex">exception to show the message for</param>
        /// <param name="messageId">message id</param>
        /// <param name="options">message box option</param>
        /// <param name="buttons">buttons to show</param>
        /// <returns>result of the dialog</returns>
        protected DialogResult ShowError(string exceptionOrDefaultMessage, Exception ex, string messageId, DialogOptions options, MessageBoxButtons buttons)
        {
            // This runs on the calling thread. When the call is marshalled, the repeated ShowError
            // call on the UI thread runs BeforeDialog again.
            NavigatorValue.BeforeDialog();

            // invoke if called from worker thread
            if (this.InvokeRequired)
            {
                // Calls this same method again on the UI thread and returns its DialogResult after
                // unboxing it.
                ShowErrorDelegate showCallback = new ShowErrorDelegate(ShowError);
                return (DialogResult)this.Invoke(showCallback, new object[] { exceptionOrDefaultMessage, ex, messageId, options, buttons });
            }

            // show message box
            MessageDialog box = MessageDialog.CreateExceptionDialog(this, exceptionOrDefaultMessage, ex, messageId, options, buttons);
            // The dialog is marked as embedded and shown through the navigator rather than on its
            // own.
            box.IsEmbedded = true;
            return this.ShowDialog(box);
        }

        protected DialogResult ShowMessage(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon)
        {
            // Passes no message id and uses the NoError option with the first button as the
            // default.
            return this.ShowMessage(null, text, caption, buttons, icon, MessageBoxDefaultButton.Button1, DialogOptions.NoError, null);
        }

        protected DialogResult ShowMessage(string messageId)
        {
            return this.ShowMessage(messageId, null, null, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1, DialogOptions.NoError, null);
        }

        /// <summary>
        /// handles form level hot keys
        /// </summary>
        protected internal virtual void OnShortcutKey(object sender, KeyEventArgs args)
        {
            // KeyData is compared for equality, so only the exact combination Ctrl+Alt+F10 or
            // Ctrl+Alt+F11 matches; adding Shift, for example, does not.
            if (args.KeyData == (Keys.F10 | Keys.Control | Keys.Alt))
            {
                this.ShowDebugInfo();
                return;
            }
            if (args.KeyData == (Keys.F11 | Keys.Control | Keys.Alt))
            {
                this.ShowTrace();
                return;
            }
        }

        /// <summary>
        /// Sets DPI-based autoscaling at 96 DPI and lets the page size itself.
        /// </summary>
        private void InitializeComponent()
        {
            this.SuspendLayout();
            //
            // PageBase
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(96F, 96F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi;
            this.AutoSize = true;
            this.Name = StringTable.Get(912);
            this.ResumeLayout(false);
        }

        /// <summary>
        /// Its signature matches ShowError, so Control.Invoke can call that method through it.
        /// </summary>
        private delegate DialogResult ShowErrorDelegate(string message, Exception ex, string messageId, DialogOptions options, MessageBoxButtons buttons);
        /// <summary>
        /// Its signature matches the eight-parameter ShowMessage overload.
        /// </summary>
        private delegate DialogResult ShowMessageDelegate(string messageId, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton, DialogOptions options, object param);
    }
}
