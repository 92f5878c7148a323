/*
 * Hosts a TextBox inside a Control and limits its text to a mask. Each mask position is either a
 * literal that is filled in automatically or an editable slot that accepts only characters passing
 * that slot's check. Setting Mask parses the pattern into _parsedMask and a display string. Key
 * presses, deletions, pastes and the Text setter each copy the current text into the shared
 * _output buffer, edit it through ValidateText, InsertAt, ReplaceRange or RemoveRange, and write
 * it back. Insertions and removals shift later characters between editable slots, checking moved
 * characters against their new slots before anything is written; the inner box keeps one saved
 * text and selection as an undo snapshot.
 */
namespace Lizenzierung {
    using System;
    using System.Collections;
    using System.ComponentModel;
    using System.Text;
    using System.Windows.Forms;
    using System.Drawing;
    using System.Security.Permissions;

    [Serializable()]
    internal partial class MaskedEdit : Control {
        /// <summary>
        /// Cached background bitmap, disposed in Dispose and dropped on every resize.
        /// </summary>
        private Bitmap _back;
        /// <summary>
        /// Native brush handle returned for message 307 in WndProc while it is non-zero; deleted on
        /// resize and in Dispose.
        /// </summary>
        private IntPtr _backBrush;
        /// <summary>
        /// Work buffer used by every edit: each entry point clears it, copies in the current text,
        /// edits it and assigns the result back. It is created once, on the first successful mask
        /// parse, sized to that mask.
        /// </summary>
        private StringBuilder _output;
        /// <summary>
        /// Check delegates built once in the static constructor and shared by every parsed
        /// MaskCharacter of every instance.
        /// </summary>
        private static CharacterCheck AnyLetterOrDigitDelegate;
        private static CharacterCheck AnyCharacterDelegate;
        private static CharacterCheck AnyDigitDelegate;
        private static CharacterCheck AnyDigitOrNumberCharacterDelegate;
        private InnerTextBox _textBox;

        private Color _backFadeColor;
        /// <summary>
        /// Prompt character written into the display mask at each editable position, unless a
        /// '&amp;' in the mask switches it for later positions.
        /// </summary>
        private char _defaultPromptChar = 'X';
        private bool _beepOnError = true;
        private string _prompt;
        private Font _promptFont;
        private Color _promptColor;
        private string _mask;
        /// <summary>
        /// Mask as shown to the user: literals as themselves and the prompt character at each
        /// editable slot, e.g. "(###)" gives "(XXX)".
        /// </summary>
        private string _displayMask;
        /// <summary>
        /// One entry per text position, literals included; its length is the maximum text length
        /// and the bound for all index arithmetic in the editing methods.
        /// </summary>
        private MaskCharacter[] _parsedMask;
        private Color _maskColor;
        private bool _hideMaskOnleave;
        /// <summary>
        /// When true, CheckCharAt accepts a space at any editable slot, whatever that slot's own
        /// check says.
        /// </summary>
        private bool _allowSpace;
    #region Constructors
        /// <summary>
        /// Builds the inner box, docks it to fill the control and takes the box's preferred height;
        /// the box does the actual editing.
        /// </summary>
        public MaskedEdit() {
            this._textBox = new InnerTextBox(this);
            this._textBox.Dock = DockStyle.Fill;
            this.Height = this._textBox.PreferredHeight;

            this.HookTextBoxEvents();
            this.Controls.Add(this._textBox);
            // ResizeRedraw repaints on every resize, and SupportsTransparentBackColor lets
            // BackColor be transparent.
            this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor | ControlStyles.AllPaintingInWmPaint, true);
            this.BackColor = SystemColors.Window;
        }

        /// <summary>
        /// Creates the four shared check delegates once, so ParseMask reuses them instead of
        /// allocating one per mask character.
        /// </summary>
        static MaskedEdit() {
            AnyLetterOrDigitDelegate = new CharacterCheck(MaskedEdit.AnyLetterOrDigit);
            AnyCharacterDelegate = new CharacterCheck(MaskedEdit.AnyCharacter);
            AnyDigitDelegate = new CharacterCheck(MaskedEdit.AnyDigit);
            AnyDigitOrNumberCharacterDelegate = new CharacterCheck(MaskedEdit.AnyDigitOrNumberCharacter);
        }
    #endregion

        /// <summary>
        /// Releases the base first, then the cached bitmap and the native brush handle.
        /// </summary>
        protected override void Dispose(bool disposing) {
            base.Dispose(disposing);
            if (this._back != null) {
                this._back.Dispose();
            }
            NativeFileApi.DeleteGdiObject(this._backBrush);
        }
    #region Base class overrides
        /// <summary>
        /// Color.Empty is mapped to the system window colour, so the property never holds Empty.
        /// </summary>
        public override Color BackColor {
            get { return base.BackColor; }
            set {
                if (value == Color.Empty) {
                    value = SystemColors.Window;
                }
                base.BackColor = value;
            }
        }

        /// <summary>
        /// Found by the designer by naming convention; it also clears the inner box's colour so the
        /// box falls back to its own default.
        /// </summary>
        private void ResetBackColor() {
            this.BackColor = SystemColors.Window;
            this._textBox.BackColor = Color.Empty;
        }

        private bool ShouldSerializeBackColor() {
            return this.BackColor != SystemColors.Window;
        }

        /// <summary>
        /// Mirrors the colour into the inner box, which draws the text; Empty maps to the system
        /// control-text colour.
        /// </summary>
        public override Color ForeColor {
            get { return base.ForeColor; }
            set {
                if (value == Color.Empty) {
                    value = SystemColors.ControlText;
                }
                base.ForeColor = value;
                this._textBox.ForeColor = value;
            }
        }

        private void ResetForeColor() {
            this.ForeColor = SystemColors.ControlText;
            this._textBox.ForeColor = Color.Empty;
        }

        private bool ShouldSerializeForeColor() {
            return this.ForeColor != SystemColors.ControlText;
        }
        /// <summary>
        /// Setting it repaints both the host and the inner box; Empty counts as the default for
        /// serialization.
        /// </summary>
        [
        Category("Appearance"),
        Description("The BackFadeColor value."),
        NotifyParentProperty(true)
        ]
        public Color BackFadeColor {
            get {
                return this._backFadeColor;
            }
            set {
                this._backFadeColor = value;
                this.InvalidateAll();
            }
        }
        private bool ShouldSerializeBackFadeColor() {
            return this._backFadeColor != Color.Empty;
        }
        private void ResetBackFadeColor() {
            this._backFadeColor = Color.Empty;
            this.InvalidateAll();
        }
        /// <summary>
        /// Stored on the inner box; Fixed3D is what the serialization and reset helpers treat as
        /// the default.
        /// </summary>
        [
        NotifyParentProperty(true),
        Description("The BorderStyle value."),
        Category("Appearance")
        ]
        public BorderStyle BorderStyle {
            get {
                return this._textBox.BorderStyle;
            }
            set {
                this._textBox.BorderStyle = value;
                this.InvalidateAll();
            }
        }
        private bool ShouldSerializeBorderStyle() {
            return (this._textBox.BorderStyle != BorderStyle.Fixed3D);
        }
        private void ResetBorderStyle() {
            this._textBox.BorderStyle = BorderStyle.Fixed3D;
            this.InvalidateAll();
        }
        
        /// <summary>
        /// Clears the window class name in the base parameters before the handle is created.
        /// </summary>
        protected override CreateParams CreateParams {
            [SecurityPermissionAttribute(SecurityAction.LinkDemand, Flags=SecurityPermissionFlag.UnmanagedCode)]
            get {
                CreateParams cp = base.CreateParams;
                cp.ClassName = null;
                return cp;
            }
        }

        /// <summary>
        /// The font is copied to the inner box so typed text uses it too.
        /// </summary>
        public override Font Font {
            get {
                return base.Font;
            }
            set {
                base.Font = value;
                this._textBox.Font = value;
            }
        }

        /// <summary>
        /// The getter returns the inner box's text, literals included. With no mask the setter
        /// assigns as-is; with a mask it validates from position 0 and lays the value out with
        /// skipped literals filled in, e.g. "12" under "(###)" is stored as "(12". A value that
        /// fails validation throws ArgumentOutOfRangeException and leaves the box unchanged.
        /// </summary>
        public override string Text {
            get {
                return this._textBox.Text;
            }
            set {
                if (value == null) {
                    value = "";
                }
                if (this._mask == null || this._mask.Length == 0) {
                    this._textBox.Text = value;
                    return;
                }
                // The work buffer is refilled with the new value, and WriteText then lays it out
                // in place from position 0.
                this._output.Length = 0;
                this._output.Append(value);
                if (value == null) {
                    value = "";
                }
                int ignore;
                if (!this.ValidateText(this._output, value, 0, out ignore)) {
                    throw new ArgumentOutOfRangeException(global::T.U(744), value, null);
                }
                this.WriteText(this._output, value, 0);
                this._textBox.Text = this._output.ToString();
                // Puts the caret at the end with nothing selected.
                this._textBox.SelectionLength = 0;
                this._textBox.SelectionStart = this._textBox.Text.Length;
                this.InvalidateAll();
                // Drops the undo snapshot, so an undo cannot bring back text from before this
                // assignment.
                this._textBox.ClearSavedText();
            }
        }
        [
        Category("Appearance")
        ]
        public string Prompt {
            get {
                return this._prompt;
            }
            set {
                this._prompt = value;
                this.InvalidateAll();
            }
        }
        /// <summary>
        /// Falls back in order: own font, the parent's font, the site's AmbientProperties font,
        /// then the control's Font. Only an explicitly set font is serialized.
        /// </summary>
        [
        Category("Appearance")
        ]
        public Font PromptFont {
            get {
                Font font = this._promptFont;
                if (font != null) {
                    return font;
                }
                Font parentFont = (this.Parent != null) ? this.Parent.Font : null;
                if (parentFont != null) {
                    return parentFont;
                }
                if (this.Site != null) {
                    AmbientProperties service = this.Site.GetService(typeof(AmbientProperties)) as AmbientProperties;
                    if ((service != null) && (service.Font != null)) {
                        return service.Font;
                    }
                }
                return this.Font;
            }
            set {
                this._promptFont = value;
                this.InvalidateAll();
            }
        }
        private void ResetPromptFont() {
            this._promptFont = null;
            this.InvalidateAll();
        }
        private bool ShouldSerializePromptFont() {
            return (this._promptFont != null);
        }
        [
        Description("The PromptColor value."),
        Category("Appearance")
        ]
        public Color PromptColor {
            get {
                return this._promptColor;
            }
            set {
                this._promptColor = value;
                this.InvalidateAll();
            }
        }
        private bool ShouldSerializePromptColor() {
            return this._promptColor != Color.Empty;
        }
        private void ResetPromptColor() {
            this._promptColor = Color.Empty;
            this.InvalidateAll();
        }
        /// <summary>
        /// Whitespace-only counts as no mask. A null mask, or one ParseMask rejects, also clears
        /// the parsed and display masks and returns the control to pass-through mode. The shared
        /// _output buffer is created on the first successful parse and kept afterwards.
        /// </summary>
        [
        Category("Appearance")
        ]
        public string Mask {
            get {
                return this._mask;
            }
            set {
                if (value != null) {
                    if (value.Trim().Length == 0) {
                        value = null;
                    }
                }
                this._mask = value;
                if (value == null || !this.ParseMask(value)) {
                    this._parsedMask = null;
                    this._displayMask = null;
                    this._mask = null;
                } else if (this._output == null) {
                    this._output = new StringBuilder(this._parsedMask.Length);
                }
                this.InvalidateAll();
            }
        }
        /// <summary>
        /// Number of mask positions, literals included, or int.MaxValue when no mask is set.
        /// </summary>
        [
        Browsable(false)
        ]
        public int MaxLength {
            get {
                if (this._parsedMask != null) {
                    return this._parsedMask.Length;
                }
                return 0x7fffffff;
            }
        }
        /// <summary>
        /// Re-parses the current mask so the display mask shows the new prompt character at
        /// editable slots not covered by a '&amp;' in the mask.
        /// </summary>
        [
        Description("The character to display to indicate a value is needed."),
        DefaultValue('X'),
        Category("Appearance"),
        NotifyParentProperty(true)
        ]
        public char PromptChar {
            get {
                return this._defaultPromptChar;
            }
            set {
                this._defaultPromptChar = value;
                if (this._mask != null) {
                    this.ParseMask(this._mask);
                }
                this.InvalidateAll();
            }
        }
        [
        Category("Appearance"),
        Description("The MaskColor value.")
        ]
        public Color MaskColor {
            get {
                return this._maskColor;
            }
            set {
                this._maskColor = value;
                this.InvalidateAll();
            }
        }
        private bool ShouldSerializeMaskColor() {
            return (this._maskColor != Color.Empty);
        }
        private void ResetMaskColor() {
            this._maskColor = Color.Empty;
            this.InvalidateAll();
        }
        [
        DefaultValue(false),
        Category("Behavior")
        ]
        public bool HideMaskOnLeave {
            get {
                return this._hideMaskOnleave;
            }
            set {
                this._hideMaskOnleave = value;
                this.InvalidateAll();
            }
        }
        /// <summary>
        /// Pass-through to the inner box; the ShouldSerialize helper returning false keeps this
        /// runtime value out of designer-generated code.
        /// </summary>
        [
        Browsable(false)
        ]
        public int SelectionStart {
            get {
                return this._textBox.SelectionStart;
            }
            set {
                this._textBox.SelectionStart = value;
            }
        }
        private bool ShouldSerializeSelectionStart() {
            return false;
        }
        [
        Browsable(false)
        ]
        public int SelectionLength {
            get {
                return this._textBox.SelectionLength;
            }
            set {
                this._textBox.SelectionLength = value;
            }
        }
        private bool ShouldSerializeSelectionLength() {
            return false;
        }
        /// <summary>
        /// With a mask, setting it goes through TryPasteText, so the value is trimmed, validated
        /// and inserted or replaced like a paste; a rejected value leaves the text as it was.
        /// Afterwards both the box's own undo buffer and the masked undo snapshot are cleared.
        /// </summary>
        [
        Browsable(false)
        ]
        public string SelectedText {
            get {
                return this._textBox.SelectedText;
            }
            set {
                if (this._mask == null || this._mask.Length == 0) {
                    this._textBox.SelectedText = value;
                } else {
                    this._textBox.TryPasteText(value);
                }
                this._textBox.ClearUndo();
                this._textBox.ClearSavedText();
            }
        }
        private bool ShouldSerializeSelectedText() {
            return false;
        }
        [
        DefaultValue(false),
        Category("Behavior")
        ]
        public bool ReadOnly {
            get {
                return this._textBox.ReadOnly;
            }
            set {
                this._textBox.ReadOnly = value;
                this.InvalidateAll();
            }
        }
        [
        DefaultValue(false),
        Description("Indicates if space characters are always accepted as valid characters."),
        Category("Behavior")
        ]
        public bool AllowSpace {
            get {
                return this._allowSpace;
            }
            set {
                this._allowSpace = value;
            }
        }
        /// <summary>
        /// Read by SignalError in the inner box before it beeps.
        /// </summary>
        [
        Category("Behavior"),
        Description("Indicates if an audible alert should be played when an invalid operation is attempted."),
        DefaultValue(true)
        ]
        public bool BeepOnError {
            get {
                return this._beepOnError;
            }
            set {
                this._beepOnError = value;
            }
        }
        /// <summary>
        /// '\0' means no password character; the reset and serialization helpers treat it as the
        /// default.
        /// </summary>
        [
        Category("Behavior")
        ]
        public char PasswordChar {
            get {
                return this._textBox.PasswordChar;
            }
            set {
                this._textBox.PasswordChar = value;
                this.InvalidateAll();
            }
        }
        private void ResetPasswordChar() {
            this._textBox.PasswordChar = '\0';
            this.InvalidateAll();
        }
        private bool ShouldSerializePasswordChar() {
            return (this._textBox.PasswordChar != '\0');
        }
        [
        DefaultValue(false),
        Category("Behavior")
        ]
        public bool UseSystemPasswordChar {
            get {
                return this._textBox.UseSystemPasswordChar;
            }
            set {
                this._textBox.UseSystemPasswordChar = value;
            }
        }
        [
        Category("Behavior"),
        DefaultValue(System.Windows.Forms.CharacterCasing.Normal)
        ]
        public CharacterCasing CharacterCasing {
            get {
                return this._textBox.CharacterCasing;
            }
            set {
                this._textBox.CharacterCasing = value;
            }
        }
        /// <summary>
        /// Message 7 sends focus straight to the inner box and reports it handled. For message 307,
        /// while a brush exists, the brush is selected into the handle passed in WParam, background
        /// mode 1 is set, and the brush is returned as the result. All other messages go to the
        /// base.
        /// </summary>
        [SecurityPermissionAttribute(SecurityAction.LinkDemand, Flags=SecurityPermissionFlag.UnmanagedCode)]
        protected override void WndProc(ref Message m) {
            switch (m.Msg) {
                case 7:
                    this._textBox.Focus();
                    m.Result = (IntPtr)1;
                    return;
                case 307: {
                    if (this._backBrush != IntPtr.Zero) {
                        NativeFileApi.SelectObject(m.WParam, this._backBrush);
                        NativeFileApi.SetBkMode(m.WParam, 1);
                        m.Result = this._backBrush;
                        return;
                    }
                    break;
                }
            }
            base.WndProc(ref m);
        }
        /// <summary>
        /// Discards the cached bitmap and deletes the brush whenever the size changes.
        /// </summary>
        protected override void OnResize(EventArgs e) {
            base.OnResize(e);
            if (this._back != null) {
                this._back.Dispose();
            }
            NativeFileApi.DeleteGdiObject(this._backBrush);
            this._back = null;
        }
        /// <summary>
        /// Forwards focus to the inner box without calling the base, so typing lands in the box.
        /// </summary>
        protected override void OnGotFocus(EventArgs e) {
            this._textBox.Focus();
        }
        /// <summary>
        /// Height is always replaced with the box's preferred height, so only the width can be
        /// changed; a request for 100 pixels of height still gets PreferredHeight.
        /// </summary>
        protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified) {
            height = this._textBox.PreferredHeight;
            base.SetBoundsCore(x, y, width, height, specified);
        }

        public override string ToString() {
            return this._textBox.ToString();
        }
    #endregion
    #region Text editing methods
        /// <summary>
        /// Inserts text at position and pushes existing characters right along the editable slots.
        /// After validating, it checks whether any slot the text will cover is already filled. If
        /// so, each character from there to lastFilled is tried at its shifted slot, and only after
        /// this dry run are they copied from the back. Example, mask "###", text "12", insert "9"
        /// at 0: '2' moves to 2, '1' to 1, then "9" goes in, giving "912". endPosition reports
        /// where the insert ended or failed.
        /// </summary>
        private bool InsertAt(StringBuilder output, string text, int position, out int endPosition) {
            if (text == null) {
                throw new ArgumentNullException(global::T.U(862));
            }
            endPosition = position;
            if (position < 0 || position >= this._parsedMask.Length) {
                return false;
            }
            if (text.Length == 0) {
                return true;
            }
            if (!this.ValidateText(output, text, position, out endPosition)) {
                return false;
            }
            // First editable slot the new text covers; mustShift is true when some slot between it
            // and the text's end already holds a character.
            int source = this.FindNextEditable(output, position, true);
            bool mustShift = this.FindPosition(output, source, endPosition, true, SearchMode.Filled) != -1;
            // Last editable slot that holds text, -1 if none; the shift stops there.
            int lastFilled = this.FindPosition(output, 0, output.Length, false, SearchMode.Filled);
            // There is no room to shift when the inserted text already reaches the last mask
            // position.
            if (mustShift && (endPosition == (this._parsedMask.Length - 1))) {
                endPosition = this._parsedMask.Length;
                return false;
            }
            // Slot that the first displaced character moves into.
            int target = this.FindNextEditable(output, endPosition + 1, true);
            if (mustShift) {
                // Dry run: fails at the first displaced character its new slot rejects, or with
                // endPosition past the mask when slots run out.
                while (true) {
                    if (target == -1) {
                        endPosition = this._parsedMask.Length;
                        return false;
                    }
                    if (output.Length > target) {
                        char current = output[source];
                        if (!this.CheckCharAt(ref current, target)) {
                            endPosition = target;
                            return false;
                        }
                    }
                    // The dry run ends once the last filled character has been checked.
                    if (source == lastFilled) {
                        break;
                    }
                    source = this.FindNextEditable(output, source + 1, true);
                    target = this.FindNextEditable(output, target + 1, true);
                }
            }
            // Copies back to front, stepping both indices to the previous editable slot, so each
            // character is read before its slot is overwritten.
            if (mustShift) {
                while (source >= position) {
                    if (!this._parsedMask[source].IsLiteral && (output.Length > source)) {
                        this.WriteChar(output, output[source], target);
                    }
                    source = this.FindPosition(output, 0, source - 1, false, SearchMode.Editable);
                    target = this.FindPosition(output, 0, target - 1, false, SearchMode.Editable);
                }
            }
            // The inserted text goes in only after the shift, and any literals it skipped are
            // filled in.
            this.WriteText(output, text, position);
            return true;
        }
        /// <summary>
        /// Replaces start..end, inclusive, with text. An end of -1 means overwrite with no
        /// selection: the text is validated and written over what is there, with no shifting.
        /// Otherwise empty text becomes a removal. Text shorter than the range removes the leftover
        /// slots, pulling later characters left. Text longer than the range pushes later characters
        /// right by the overrun. Example, mask "####", text "1234", replace 1..2 with "9": the text
        /// ends at 1, RemoveRange(2,2) pulls '4' left to give "124", and "9" then makes "194".
        /// </summary>
        private bool ReplaceRange(StringBuilder output, string text, int start, int end, out int endPosition) {
            if (output == null) {
                throw new ArgumentNullException(global::T.U(863));
            }
            if (text == null) {
                throw new ArgumentNullException(global::T.U(862));
            }
            if (end == -1) {
                if (!this.ValidateText(output, text, start, out endPosition)) {
                    return false;
                }
                this.WriteText(output, text, start);
                return true;
            }
            // end may equal the mask length, but start must lie between 0 and end.
            endPosition = start;
            if (end > this._parsedMask.Length) {
                endPosition = end;
                return false;
            }
            if (start < 0 || start > end) {
                return false;
            }
            if (text.Length == 0) {
                return this.RemoveRange(output, start, end, out endPosition, false);
            }
            if (!this.ValidateText(output, text, start, out endPosition)) {
                return false;
            }
            // The text covered fewer slots than the range, so the rest of the range is removed and
            // later characters close the gap.
            if (endPosition < end) {
                int removedEnd;
                if (!this.RemoveRange(output, endPosition + 1, end, out removedEnd, false)) {
                    endPosition = removedEnd;
                    return false;
                }
            } else if (endPosition > end) {
                // lastFilled is -1 when no editable slot holds text; then nothing is moved.
                int lastFilled = this.FindPosition(output, 0, output.Length, false, SearchMode.Filled);
                int target = endPosition + 1;
                int source = end + 1;
                if (lastFilled != -1) {
                    // Dry check that displaced characters fit their new slots before any of them
                    // is written.
                    while (output.Length > source) {
                        source = this.FindNextEditable(output, source, true);
                        target = this.FindNextEditable(output, target, true);
                        if (target == -1) {
                            break;
                        }
                        char current = output[source];
                        if (!this.CheckCharAt(ref current, target)) {
                            endPosition = target;
                            return false;
                        }
                        if (source == lastFilled) {
                            break;
                        }
                    }
                }
                // Back-to-front copy, so no character is overwritten before it is read.
                while ((lastFilled > -1) && (target > endPosition)) {
                    if (output.Length > source) {
                        this.WriteChar(output, output[source], target);
                    }
                    source = this.FindPosition(output, 0, source - 1, false, SearchMode.Editable);
                    target = this.FindPosition(output, 0, target - 1, false, SearchMode.Editable);
                }
            }
            this.WriteText(output, text, start);
            return true;
        }
        /// <summary>
        /// Removes start..end, inclusive, and closes the gap by pulling later filled characters
        /// left into the freed editable slots. If the range holds no editable slot, or its first
        /// one is at or after the last filled slot, nothing follows it, so the text is cut and its
        /// tail rewritten. Otherwise the characters after the range are dry-checked at their new
        /// slots, moved front to back, and the text is truncated. testOnly returns after the dry
        /// check. Example: "123" under "###" with 0..0 removed gives "23".
        /// </summary>
        private bool RemoveRange(StringBuilder output, int start, int end, out int endPosition, bool testOnly) {
            if (output == null) {
                throw new ArgumentNullException(global::T.U(863));
            }
            endPosition = start;
            if (end > this._parsedMask.Length) {
                endPosition = end;
                return false;
            }
            if (start < 0 || start > end) {
                return false;
            }
            // Last editable slot holding text, -1 when none does.
            int lastFilled = this.FindPosition(output, 0, output.Length, false, SearchMode.Filled);
            int target = this.FindPosition(output, start, end, true, SearchMode.Editable);
            // Nothing after the range needs pulling left.
            if ((target == -1) || (target >= lastFilled)) {
                if (output.Length > start) {
                    // Cuts from start and rewrites what follows through WriteText, which
                    // re-inserts literals where characters no longer fit their slots.
                    output.Remove(start, Math.Min(end, output.Length - start));
                    this.WriteText(output, output.ToString(start, output.Length - start), start);
                    endPosition = this.FindNextEditable(output, end, true);
                }
                return true;
            }
            if (end <= lastFilled) {
                int source = this.FindNextEditable(output, end + 1, true);
                int firstSource = source;
                // Moved characters fill slots beginning at the first editable slot of the range.
                start = target;
                while (source != -1) {
                    if (output.Length > source) {
                        char current = output[source];
                        if (!this.CheckCharAt(ref current, target)) {
                            endPosition = target;
                            return false;
                        }
                    }
                    if (source == lastFilled) {
                        break;
                    }
                    source = this.FindNextEditable(output, source + 1, true);
                    target = this.FindNextEditable(output, target + 1, true);
                }
                if (testOnly) {
                    return true;
                }
                // The second pass does the moves; front to back is possible because characters
                // only move left.
                source = firstSource;
                target = start;
                while ((source >= 0) && (output.Length > source)) {
                    this.WriteChar(output, output[source], target);
                    if (source == lastFilled) {
                        break;
                    }
                    source = this.FindNextEditable(output, source + 1, true);
                    target = this.FindNextEditable(output, target + 1, true);
                }
                // Unless the range ended at the last filled slot, the text is cut just after the
                // slot of the last moved character, e.g. removing slot 0 of "123" leaves length 2.
                if (end != lastFilled) {
                    start = target + 1;
                }
                output.Length = Math.Min(lastFilled, start);
                endPosition = output.Length;
            }
            if (start <= end) {
                output.Length = Math.Min(output.Length, start);
            }
            return true;
        }
        /// <summary>
        /// Writes text from position, one character per slot, overwriting or appending. When a
        /// character fails its slot, the mask literals up to the next editable slot are written
        /// first and the character goes there; the second CheckCharAt applies that slot's casing.
        /// Apart from skipping literals it rejects nothing, so the insert, replace and Text paths
        /// validate with ValidateText first. Example: "12" at 0 under "(##)" writes '(' and then
        /// "12".
        /// </summary>
        private void WriteText(StringBuilder output, string text, int position) {
            foreach (char original in text) {
                char c = original;
                if (!this.CheckCharAt(ref c, position)) {
                    int next = this.FindNextEditable(output, position, true);
                    while (position < next) {
                        if (output.Length > position) {
                            output[position] = this._parsedMask[position++].Character;
                        } else {
                            output.Append(this._parsedMask[position++].Character);
                        }
                    }
                    this.CheckCharAt(ref c, position);
                }
                if (output.Length > position) {
                    output[position] = c;
                } else {
                    output.Append(c);
                }
                position++;
            }
        }
        /// <summary>
        /// Places one character at an exact position. Past the end of the text, the gap is padded
        /// with mask literals at literal slots and spaces at editable ones, e.g. '5' at 3 into "(1"
        /// under "(###)" gives "(1 5". CheckCharAt is called only for the casing it applies; its
        /// result is not used.
        /// </summary>
        private void WriteChar(StringBuilder output, char c, int position) {
            if (output.Length > position) {
                this.CheckCharAt(ref c, position);
                output[position] = c;
                return;
            }
            while (output.Length < position) {
                if (this._parsedMask[output.Length].IsLiteral) {
                    output.Append(this._parsedMask[output.Length].Character);
                } else {
                    output.Append(' ');
                }
            }
            this.CheckCharAt(ref c, position);
            output.Append(c);
        }
        /// <summary>
        /// Scans the inclusive range start..end forward from start or backward from end and returns
        /// the first position matching mode, or -1. end is clamped to the last mask position, so
        /// callers may pass the mask or text length. A start or end of -1, such as a failed earlier
        /// search, returns -1 at once. Vacant and Filled compare against the given buffer's length,
        /// or the inner box's text length when output is null: a slot counts as filled only if the
        /// text reaches it.
        /// </summary>
        private int FindPosition(StringBuilder output, int start, int end, bool forward, SearchMode mode) {
            if (start == -1 || end == -1) {
                return -1;
            }
            if (end >= this._parsedMask.Length) {
                end = this._parsedMask.Length - 1;
            }
            if (start > end) {
                return -1;
            }
            int position = forward ? start : end;
            do {
                switch (mode) {
                    case SearchMode.Literal:
                        if (this._parsedMask[position].IsLiteral) {
                            return position;
                        }
                        break;

                    case SearchMode.Editable:
                        if (!this._parsedMask[position].IsLiteral) {
                            return position;
                        }
                        break;

                    case SearchMode.Vacant:
                        if (!this._parsedMask[position].IsLiteral && (output == null ? this._textBox.Text.Length : output.Length) <= position) {
                            return position;
                        }
                        break;

                    case SearchMode.Filled:
                        if (!this._parsedMask[position].IsLiteral && (output == null ? this._textBox.Text.Length : output.Length) > position) {
                            return position;
                        }
                        break;
                }
                if (forward) {
                    position = position + 1;
                    continue;
                }
                position--;
            }
            while ((position >= start) && (position <= end));
            return -1;
        }
        /// <summary>
        /// Next editable slot at or after position. The forward flag is passed through, so false
        /// scans back from the end of the mask instead.
        /// </summary>
        public int FindNextEditable(StringBuilder output, int position, bool forward) {
            return this.FindPosition(output, position, this._parsedMask.Length, forward, SearchMode.Editable);
        }
    #endregion
    #region Internal mask parsing methods
        /// <summary>
        /// Turns the mask string into one MaskCharacter per text position plus the display string.
        /// '&amp;' sets the prompt character for later positions and '\' makes the next character a
        /// literal; neither takes a position. 'X' and '?' upper-case their input, '#' takes digits,
        /// and '.' takes digits or '+', '-', '.'. Any other character is a literal unless
        /// GetCharacterCheck supplies a check. Example: "&amp;_##-#" yields four positions and
        /// display "__-_". A trailing '&amp;' or '\' adds nothing.
        /// </summary>
        private bool ParseMask(string mask) {
            if (mask == null || mask.Length == 0) {
                return false;
            }
            ArrayList list = new ArrayList();
            StringBuilder builder = new StringBuilder(mask.Length);
            char promptChar = this._defaultPromptChar;
            for (int i = 0; i < mask.Length; i++) {
                char c = mask[i];
                bool appendPrompt = true;
                CharacterCheck check;
                switch (c) {
                    case '&':
                        i++;
                        if (i < mask.Length) {
                            promptChar = mask[i];
                        }
                        appendPrompt = false;
                        break;

                    case '\\':
                        i++;
                        if (i < mask.Length) {
                            list.Add(new MaskCharacter(mask[i], true, System.Windows.Forms.CharacterCasing.Normal));
                            builder.Append(mask[i]);
                        }
                        appendPrompt = false;
                        break;

                    case 'X':
                        list.Add(new MaskCharacter(c, false, System.Windows.Forms.CharacterCasing.Upper, MaskedEdit.AnyLetterOrDigitDelegate));
                        break;

                    case 'x':
                        list.Add(new MaskCharacter(c, false, System.Windows.Forms.CharacterCasing.Normal, MaskedEdit.AnyLetterOrDigitDelegate));
                        break;

                    case '?':
                        list.Add(new MaskCharacter(c, false, System.Windows.Forms.CharacterCasing.Upper, MaskedEdit.AnyCharacterDelegate));
                        break;

                    case '*':
                        list.Add(new MaskCharacter(c, false, System.Windows.Forms.CharacterCasing.Normal, MaskedEdit.AnyCharacterDelegate));
                        break;

                    case '#':
                        list.Add(new MaskCharacter(c, false, System.Windows.Forms.CharacterCasing.Normal, MaskedEdit.AnyDigitDelegate));
                        break;

                    case '.':
                        list.Add(new MaskCharacter(c, false, System.Windows.Forms.CharacterCasing.Normal, MaskedEdit.AnyDigitOrNumberCharacterDelegate));
                        break;

                    default:
                        check = this.GetCharacterCheck(c, i);
                        if (check != null) {
                            list.Add(new MaskCharacter(c, false, char.IsUpper(c) ? System.Windows.Forms.CharacterCasing.Upper : System.Windows.Forms.CharacterCasing.Normal, check));
                        } else {
                            list.Add(new MaskCharacter(c, true, System.Windows.Forms.CharacterCasing.Normal));
                            builder.Append(c);
                            appendPrompt = false;
                        }
                        break;
                }
                if (appendPrompt) {
                    builder.Append(promptChar);
                }
            }
            this._parsedMask = list.ToArray(typeof(MaskCharacter)) as MaskCharacter[];
            this._displayMask = builder.ToString();
            return true;
        }
        /// <summary>
        /// Accepts letters and digits and applies the slot's casing to c.
        /// </summary>
        private static bool AnyLetterOrDigit(ref char c, CharacterCasing casing) {
            if (!char.IsLetterOrDigit(c)) {
                return false;
            }
            switch (casing) {
                case System.Windows.Forms.CharacterCasing.Upper:
                    c = char.ToUpper(c);
                    break;

                case System.Windows.Forms.CharacterCasing.Lower:
                    c = char.ToLower(c);
                    break;
            }
            return true;
        }
        /// <summary>
        /// Accepts every character and only applies casing.
        /// </summary>
        private static bool AnyCharacter(ref char c, CharacterCasing casing) {
            switch (casing) {
                case System.Windows.Forms.CharacterCasing.Upper:
                    c = char.ToUpper(c);
                    break;

                case System.Windows.Forms.CharacterCasing.Lower:
                    c = char.ToLower(c);
                    break;
            }
            return true;
        }
        /// <summary>
        /// Digits only; casing is ignored.
        /// </summary>
        private static bool AnyDigit(ref char c, CharacterCasing casing) {
            return char.IsDigit(c);
        }
        /// <summary>
        /// Digits plus '+', '-' and '.', as used by the '.' mask character.
        /// </summary>
        private static bool AnyDigitOrNumberCharacter(ref char c, CharacterCasing casing) {
            if (char.IsDigit(c)) {
                return true;
            }
            switch (c) {
                case '+':
                case '-':
                case '.':
                    return true;
            }
            return false;
        }
        /// <summary>
        /// Tests whether c may stand at position and may rewrite c. Past the mask it fails. At a
        /// literal, c is folded to the literal's case and must then equal it, so typing 'a' at a
        /// literal 'A' is accepted as 'A'. At an editable slot, a space passes when AllowSpace is
        /// set. Otherwise the slot's check runs with its casing, and a slot without a check accepts
        /// only its own mask character.
        /// </summary>
        protected bool CheckCharAt(ref char c, int position) {
            if (position >= this._parsedMask.Length) {
                return false;
            }
            MaskCharacter maskChar = this._parsedMask[position];
            if (maskChar.IsLiteral) {
                if (System.Char.IsUpper(maskChar.Character)) {
                    char upper = System.Char.ToUpper(c);
                    if (upper == maskChar.Character) {
                        c = upper;
                        return true;
                    }
                } else {
                    char lower = System.Char.ToLower(c);
                    if (lower == maskChar.Character) {
                        c = lower;
                        return true;
                    }
                }
                return false;
            }
            if (this._allowSpace && c == ' ') {
                return true;
            }
            if (maskChar.CheckMethod != null) {
                return maskChar.CheckMethod(ref c, maskChar.Casing);
            }
            return maskChar.Character == c;
        }
        /// <summary>
        /// Positions past the end of the mask count as not literal.
        /// </summary>
        protected bool IsLiteralAt(int position) {
            if (position >= this._parsedMask.Length) {
                return false;
            }
            return this._parsedMask[position].IsLiteral;
        }
        /// <summary>
        /// Dry-runs text from position without writing it. A character that does not match a
        /// literal slot skips ahead to the next editable slot, just as WriteText will. Each
        /// character must pass its slot, and running past the mask fails. On success endPosition is
        /// the slot of the last character, or position itself for empty text. Example, mask
        /// "(###)", "12" at 0: '1' skips '(' to land at 1, '2' lands at 2, endPosition 2.
        /// </summary>
        public bool ValidateText(StringBuilder output, string text, int position, out int endPosition) {
            endPosition = position;
            if ((text != null) && (text.Length > 0)) {
                foreach (char original in text) {
                    if (endPosition >= this._parsedMask.Length) {
                        return false;
                    }
                    char c = original;
                    if (this.IsLiteralAt(endPosition) && !this.CheckCharAt(ref c, endPosition)) {
                        if (output == null) {
                            output = new StringBuilder(position);
                            output.Append(' ', position);
                            output.Append(text);
                        }
                        endPosition = this.FindNextEditable(output, endPosition, true);
                        // The text still had characters left but no editable slot remained.
                        if (endPosition == -1) {
                            endPosition = this._parsedMask.Length;
                            return false;
                        }
                    }
                    if (!this.CheckCharAt(ref c, endPosition)) {
                        return false;
                    }
                    endPosition++;
                }
                endPosition--;
            }
            return true;
        }
        /// <summary>
        /// Hook that ParseMask calls for characters outside its built-in set. It returns null here,
        /// so those characters become literals. A subclass override that returns a check makes them
        /// editable, upper-cased when the mask character is upper case.
        /// </summary>
        internal virtual CharacterCheck GetCharacterCheck(char c, int position) {
            return null;
        }
    #endregion
    #region Private operation support
        private void HookTextBoxEvents() {
            this._textBox.Resize += new EventHandler(this.OnTextBoxResize);
        }
        /// <summary>
        /// Keeps the host the same size as the box after the box resizes.
        /// </summary>
        private void OnTextBoxResize(object sender, EventArgs e) {
            this.Size = this._textBox.Size;
            this.InvalidateAll();
        }
        /// <summary>
        /// Repaints both the host and the inner box; used after property and text changes.
        /// </summary>
        private void InvalidateAll() {
            base.Invalidate();
            this._textBox.Invalidate();
        }
    #endregion

        /// <summary>
        /// One mask position: its mask character, whether it is literal, the casing its check
        /// applies, and the check itself, which is null for literals.
        /// </summary>
        private struct MaskCharacter {
            internal char Character;
            internal bool IsLiteral;
            internal CharacterCasing Casing;
            internal CharacterCheck CheckMethod;
            
            public MaskCharacter(char c, bool isLiteral, CharacterCasing casing) {
                this.Character = c;
                this.IsLiteral = isLiteral;
                this.Casing = casing;
                this.CheckMethod = null;
            }

            public MaskCharacter(char c, bool isLiteral, CharacterCasing casing, CharacterCheck checkMethod) : this(c, isLiteral, casing) {
                this.CheckMethod = checkMethod;
            }
        }

        /// <summary>
        /// The TextBox that receives input. While a mask is set, it routes typing, deletion,
        /// clipboard and undo through the owner's editing methods on the owner's _output buffer,
        /// and keeps one saved text and selection for undo.
        /// </summary>
        private sealed class InnerTextBox : TextBox {
            internal MaskedEdit Owner;
            /// <summary>
            /// Toggled by Insert; when set, typed and pasted text overwrites instead of shifting.
            /// </summary>
            internal bool OverwriteMode;
            /// <summary>
            /// One-shot switch: OnKeyDown sets it false so the next key press is skipped, and the
            /// skip sets it back to true.
            /// </summary>
            internal bool ProcessKeyPress = true;
            /// <summary>
            /// Set by the owner's edit methods through their out parameter and read afterwards to
            /// place the caret.
            /// </summary>
            internal int CaretPosition;
            /// <summary>
            /// Undo snapshot of text and selection, recorded by SaveState and swapped back in by
            /// the undo messages.
            /// </summary>
            internal string SavedText;
            internal int SavedSelectionStart;
            internal int SavedSelectionLength;
            /// <summary>
            /// False after a deletion has recorded an undo snapshot, so later deletions in a row
            /// keep that snapshot; typing and pasting set it back to true.
            /// </summary>
            internal bool PreserveSelection = true;
            
            public InnerTextBox(MaskedEdit edit) {
                this.Owner = edit;
            }
            /// <summary>
            /// Applies one typed character at start: it replaces the selection when length is
            /// positive, overwrites in overwrite mode, and inserts otherwise. When the character
            /// lands at the end of the text, the literals that follow are appended at once, e.g.
            /// the third digit in "(###)" turns "(12" into "(123)". Nothing changes when the edit
            /// fails or start is past the mask.
            /// </summary>
            private bool ProcessChar(char c, int start, int length, bool overwrite) {
                this.CaretPosition = start;
                if (start < this.Owner._parsedMask.Length) {
                    this.Owner._output.Length = 0;
                    this.Owner._output.Append(base.Text);
                    if (length > 0) {
                        int end = (start + length) - 1;
                        if (!this.Owner.ReplaceRange(this.Owner._output, c.ToString(), start, end, out this.CaretPosition)) {
                            return false;
                        }
                    } else if (overwrite) {
                        if (!this.Owner.ReplaceRange(this.Owner._output, c.ToString(), start, -1, out this.CaretPosition)) {
                            return false;
                        }
                    } else if (!this.Owner.InsertAt(this.Owner._output, c.ToString(), start, out this.CaretPosition)) {
                        return false;
                    }
                    // The character landed at the end of the text, so the caret moves past it and
                    // past any literals appended after it.
                    if ((this.CaretPosition + 1) == this.Owner._output.Length) {
                        this.CaretPosition++;
                        while ((this.CaretPosition < this.Owner._parsedMask.Length) && this.Owner._parsedMask[this.CaretPosition].IsLiteral) {
                            this.Owner._output.Append(this.Owner._parsedMask[this.CaretPosition++].Character);
                        }
                    }
                    // A deletion just before this left PreserveSelection false, so this edit
                    // records an undo snapshot before assigning.
                    if (!this.PreserveSelection) {
                        this.SetTextWithUndo(this.Owner._output.ToString(), false);
                    } else {
                        this.Text = this.Owner._output.ToString();
                    }
                    this.PreserveSelection = true;
                    return true;
                }
                return false;
            }

            /// <summary>
            /// Handles Delete and Backspace over start..start+length-1. With no selection,
            /// Backspace first moves start to the previous editable slot, and Delete with the caret
            /// at the mask end does nothing. After RemoveRange, the caret goes to the next editable
            /// slot from where the removal began. saveState forces an undo snapshot even if an
            /// earlier deletion already recorded one.
            /// </summary>
            private bool ProcessDelete(Keys key, int start, int length, bool saveState) {
                this.CaretPosition = start;
                this.Owner._output.Length = 0;
                this.Owner._output.Append(base.Text);
                if (length == 0) {
                    int previous;
                    if (key == Keys.Back) {
                        // Backspace at the very start has nothing to remove and counts as success.
                        if (start == 0) {
                            return true;
                        }
                        previous = this.Owner.FindPosition(this.Owner._output, 0, start - 1, false, SearchMode.Editable);
                        // No editable slot before the caret, so the removal covers everything from
                        // 0 through the caret.
                        if (previous == -1) {
                            length += start + 1;
                            start = 0;
                        } else {
                            start = previous;
                            // With start 0, length 2 makes the computed end 1.
                            if (start == 0) {
                                length = 2;
                            }
                        }
                    } else if ((start + length) == this.Owner._parsedMask.Length) {
                        return true;
                    }
                }
                int end = (length > 0) ? ((start + length) - 1) : start;
                int removedEnd;
                if (!this.Owner.RemoveRange(this.Owner._output, start, end, out removedEnd, false)) {
                    return false;
                }
                // Only a real change is stored; when the text is unchanged, the caret is placed
                // from removedEnd or by a new search.
                if (this.Owner._output.ToString() != base.Text) {
                    if (this.PreserveSelection || saveState) {
                        this.SetTextWithUndo(this.Owner._output.ToString(), false);
                        this.PreserveSelection = false;
                    } else {
                        this.Text = this.Owner._output.ToString();
                    }
                    this.CaretPosition = start;
                } else if (length > 0) {
                    this.CaretPosition = removedEnd;
                } else if (key == Keys.Delete) {
                    this.CaretPosition = this.Owner.FindNextEditable(this.Owner._output, start, true);
                } else if (key == Keys.Back) {
                    this.CaretPosition = this.Owner.FindPosition(this.Owner._output, 0, start, false, SearchMode.Editable);
                }
                if (this.CaretPosition == -1) {
                    this.CaretPosition = this.Owner.FindNextEditable(this.Owner._output, start, true);
                }
                // Moves the caret onto an editable slot so the next key lands there, stepping over
                // literals.
                if (this.CaretPosition != -1) {
                    int next = this.Owner.FindNextEditable(this.Owner._output, this.CaretPosition, true);
                    if (next == -1) {
                        this.Select(this.CaretPosition, 0);
                    } else {
                        this.Select(next, 0);
                    }
                }
                this.Owner.InvalidateAll();
                return true;
            }
            /// <summary>
            /// Inserts text at the selection as one edit. The text is trimmed, and empty text
            /// deletes the selection instead. Otherwise the selection is replaced, or the text
            /// overwrites or is inserted at the caret, depending on OverwriteMode. On success the
            /// old text is saved for undo and the caret goes to the first editable slot after the
            /// pasted text. PreserveSelection is reset whether the paste succeeds, fails or throws.
            /// </summary>
            internal bool TryPasteText(string text) {
                int selectionStart = base.SelectionStart;
                int selectionLength = this.SelectionLength;
                try {
                    if (text != null) {
                        text = text.Trim();
                    }
                    if (text == null || text.Length == 0) {
                        if (!this.ProcessDelete(Keys.Delete, selectionStart, selectionLength, true)) {
                            return false;
                        }
                    } else {
                        int endPosition;
                        this.Owner._output.Length = 0;
                        this.Owner._output.Append(base.Text);
                        if (!((selectionLength > 0)
                                ? this.Owner.ReplaceRange(this.Owner._output, text, selectionStart, (selectionStart + selectionLength) - 1, out endPosition)
                                : this.OverwriteMode
                                    ? this.Owner.ReplaceRange(this.Owner._output, text, selectionStart, -1, out endPosition)
                                    : this.Owner.InsertAt(this.Owner._output, text, selectionStart, out endPosition))) {
                            return false;
                        }
                        // SetTextWithUndo snapshots the old text for undo before assigning the new
                        // one.
                        this.SetTextWithUndo(this.Owner._output.ToString(), false);
                        this.Text = this.Owner._output.ToString();
                        // FindNextEditable returns -1 when the paste reached the end of the mask,
                        // and Max turns that into 0.
                        this.SelectionStart = Math.Max(0, this.Owner.FindNextEditable(this.Owner._output, endPosition + 1, true));
                        this.SelectionLength = 0;
                    }
                    this.Owner.InvalidateAll();
                } finally {
                    this.PreserveSelection = true;
                }
                return true;
            }
            /// <summary>
            /// While a mask is set, handles keys whose effect must not reach OnKeyPress or the
            /// native box. Return and Escape cause the next key press to be skipped, and Insert
            /// alone toggles overwrite mode. Ctrl+H becomes Backspace; any other Ctrl+letter skips
            /// the next key press. Delete and Backspace are done here through ProcessDelete.
            /// </summary>
            protected override void OnKeyDown(KeyEventArgs e) {
                base.OnKeyDown(e);
                if (this.Owner._mask == null || this.Owner._mask.Length == 0) {
                    return;
                }
                Keys key = e.KeyCode;
                if ((key == Keys.Return) || (key == Keys.Escape)) {
                    this.ProcessKeyPress = false;
                }
                if ((key == Keys.Insert) && (e.Modifiers == 0)) {
                    this.OverwriteMode = !this.OverwriteMode;
                    return;
                }
                // Casting a letter key code to char gives its upper-case letter, so char.IsLetter
                // detects Ctrl+A through Ctrl+Z.
                if (e.Control && char.IsLetter((char)key)) {
                    if (key == Keys.H) {
                        key = Keys.Back;
                    } else {
                        this.ProcessKeyPress = false;
                        return;
                    }
                }
                if ((key == Keys.Delete) || (key == Keys.Back)) {
                    if (!this.ReadOnly) {
                        int start = this.SelectionStart;
                        int length = this.SelectionLength;
                        switch (e.Modifiers) {
                            // Shift+Delete acts as Backspace.
                            case Keys.Shift:
                                if (key == Keys.Delete) {
                                    key = Keys.Back;
                                }
                                break;

                            // Ctrl widens an empty selection: Delete to the end of the mask,
                            // Backspace from 0. Example: with a 10-position mask and the caret at
                            // 4, Ctrl+Backspace removes 0..4; with the caret at 10 it removes
                            // 0..9.
                            case Keys.Control:
                                if (length == 0) {
                                    if (key == Keys.Delete) {
                                        length = this.Owner._parsedMask.Length - start;
                                    } else {
                                        length = (start == this.Owner._parsedMask.Length) ? start : (start + 1);
                                        start = 0;
                                    }
                                }
                                break;
                        }
                        // Any pending skip is cleared here, because this key press is suppressed
                        // anyway.
                        if (!this.ProcessKeyPress) {
                            this.ProcessKeyPress = true;
                        }
                        if (!this.ProcessDelete(key, start, length, false)) {
                            this.SignalError();
                        }
                        // Stops the native box from applying the key a second time.
                        e.SuppressKeyPress = true;
                    }
                }
            }
            /// <summary>
            /// Applies a typed character through ProcessChar unless OnKeyDown asked for this press
            /// to be skipped, then puts the caret one past the last position written. A rejected
            /// character calls SignalError. The press is marked handled so the native box does not
            /// insert it as well.
            /// </summary>
            protected override void OnKeyPress(KeyPressEventArgs e) {
                base.OnKeyPress(e);
                if (this.Owner._mask == null || this.Owner._mask.Length == 0) {
                    return;
                }
                if (!this.ProcessKeyPress) {
                    this.ProcessKeyPress = true;
                    return;
                }
                if (!this.ReadOnly) {
                    int selectionStart = this.SelectionStart;
                    int selectionLength = this.SelectionLength;
                    if (this.ProcessChar(e.KeyChar, selectionStart, selectionLength, this.OverwriteMode)) {
                        this.SelectionStart = this.CaretPosition + 1;
                        if (selectionLength > 0) {
                            this.SelectionLength = 0;
                        }
                    } else {
                        this.SignalError();
                    }
                    e.Handled = true;
                    this.Owner.InvalidateAll();
                }
            }
            /// <summary>
            /// Return is reported as not an input key, so the form handles it instead of the box.
            /// </summary>
            protected override bool IsInputKey(Keys keyData) {
                Keys keys = keyData & Keys.KeyCode;
                if (keys == Keys.Return) {
                    return false;
                }
                return base.IsInputKey(keyData);
            }
            /// <summary>
            /// Raises the host's TextChanged whenever the box's text changes.
            /// </summary>
            protected override void OnTextChanged(EventArgs e) {
                base.OnTextChanged(e);
                this.Owner.OnTextChanged(e);
            }
            /// <summary>
            /// Ctrl+A selects all when the base did not handle it.
            /// </summary>
            protected override bool ProcessCmdKey(ref Message msg, Keys keyData) {
                bool handled = base.ProcessCmdKey(ref msg, keyData);
                if (!handled && (keyData == (Keys.A | Keys.Control))) {
                    this.SelectAll();
                    handled = true;
                }
                return handled;
            }
            /// <summary>
            /// Snapshots text and selection on focus, so an undo right after focusing restores
            /// them.
            /// </summary>
            protected override void OnGotFocus(EventArgs e) {
                base.OnGotFocus(e);
                this.SaveState();
                this.Owner.InvalidateAll();
            }
            protected override void OnLostFocus(EventArgs e) {
                base.OnLostFocus(e);
                this.Owner.InvalidateAll();
            }
            
            /// <summary>
            /// While a mask is set, messages 183 and 0xc5 are dropped. 199 and 0x304 swap in the
            /// saved text and selection; 0x300 copies and then deletes the selection; 0x301 copies;
            /// 770 pastes through TryPasteText; 0x303 deletes the selection. Other messages, and
            /// all messages when no mask is set, go to the base.
            /// </summary>
            protected override void WndProc(ref Message m) {
                if (this.Owner._mask != null) {
                    switch (m.Msg) {
                        case 183:
                        case 0xc5:
                            return;

                        case 199:
                        case 0x304:
                            // SetTextWithUndo saves the current text before restoring the
                            // snapshot, so a second undo brings the text back.
                            this.SetTextWithUndo(this.SavedText, true);
                            return;

                        case 0x300:
                            // Copying returns true, so this reaches SignalError only in read-only
                            // mode.
                            if (!this.ReadOnly && this.CopySelection()) {
                                if (!this.DeleteSelection()) {
                                    this.SignalError();
                                }
                                return;
                            }
                            this.SignalError();
                            return;

                        case 0x301:
                            this.CopySelection();
                            return;

                        case 770:
                            if (!this.PasteClipboard()) {
                                this.SignalError();
                            }
                            return;

                        case 0x303:
                            if (!this.DeleteSelection()) {
                                this.SignalError();
                            }
                            return;

                        case 0xc6:
                            break;

                        default:
                            base.WndProc(ref m);
                            return;
                    }
                }
                base.WndProc(ref m);
            }
            /// <summary>
            /// Deletes the selection as the Delete key would; fails in read-only mode.
            /// </summary>
            private bool DeleteSelection() {
                if (!this.ReadOnly) {
                    int selectionStart = this.SelectionStart;
                    int selectionLength = this.SelectionLength;
                    return this.ProcessDelete(Keys.Delete, selectionStart, selectionLength, false);
                }
                return false;
            }
            /// <summary>
            /// Stores the selected text, literals included, through ArgumentGuard in the text
            /// format; an empty selection stores null. It returns true in both cases.
            /// </summary>
            private bool CopySelection() {
                string selectedText = this.SelectedText;
                if (selectedText.Length == 0) {
                    ArgumentGuard.SetData(DataFormats.Text, null);
                    return true;
                }
                ArgumentGuard.SetData(DataFormats.Text, selectedText);
                return true;
            }
            /// <summary>
            /// Reads text through ArgumentGuard and pastes it. It returns false in read-only mode,
            /// when there is no text, or when the paste is rejected. On success the saved selection
            /// length becomes the pasted text's length, and an undo restores that length.
            /// </summary>
            private bool PasteClipboard() {
                if (!this.ReadOnly) {
                    string str = ArgumentGuard.GetData(DataFormats.Text) as string;
                    if (str != null && this.TryPasteText(str)) {
                        this.SavedSelectionLength = (str == null) ? 0 : str.Length;
                        return true;
                    }
                }
                return false;
            }
            /// <summary>
            /// Calls NativeFileApi.MessageBeep only when the owner's BeepOnError is set.
            /// </summary>
            private void SignalError() {
                if (this.Owner._beepOnError) {
                    NativeFileApi.MessageBeep(-1);
                }
            }
            internal void ClearSavedText() {
                this.SavedText = null;
            }
            /// <summary>
            /// Assigns text and saves the current text and selection as the new snapshot. The
            /// previous snapshot's selection is read first, so with restoreSelection the undo path
            /// puts back the selection recorded before the swap.
            /// </summary>
            private void SetTextWithUndo(string text, bool restoreSelection) {
                int selectionStart = this.SavedSelectionStart;
                int selectionLength = this.SavedSelectionLength;
                this.SaveState();
                this.Text = text;
                if (restoreSelection) {
                    this.SelectionStart = selectionStart;
                    this.SelectionLength = selectionLength;
                }
                this.Owner.InvalidateAll();
            }
            /// <summary>
            /// Records the current text and selection; SetTextWithUndo and the undo messages swap
            /// these values back in.
            /// </summary>
            private void SaveState() {
                this.SavedText = this.Text;
                this.SavedSelectionStart = this.SelectionStart;
                this.SavedSelectionLength = this.SelectionLength;
            }
        }


        /// <summary>
        /// Accepts or rejects c for a slot and may rewrite it in place, for example to apply the
        /// slot's casing.
        /// </summary>
        internal delegate bool CharacterCheck(ref char c, CharacterCasing casing);

        /// <summary>
        /// Match modes for FindPosition: a literal slot, an editable slot, an editable slot beyond
        /// the end of the text (vacant), or an editable slot within the text (filled).
        /// </summary>
        private enum SearchMode {
            Literal = 0,
            Editable = 1,
            Vacant = 2,
            Filled = 3
        }
    }
}
