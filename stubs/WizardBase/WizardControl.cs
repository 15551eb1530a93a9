// Stand-in for the wizard control library (the WizardBase namespace) that 006's wizard form is
// built with. The control shows one step at a time, its title and subtitle on top, with Help and
// Eula buttons on the left and Back, Next (Finish on the last step) and Cancel on the right.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace WizardBase
{
    public delegate void GenericCancelEventHandler<T>(object sender, GenericCancelEventArgs<T> tArgs);

    public class GenericCancelEventArgs<T> : CancelEventArgs
    {
        public GenericCancelEventArgs(T value) { Value = value; }
        public T Value { get; private set; }
    }

    /// <summary>The steps in the order they are shown; each one added lands in the control.</summary>
    public class WizardStepCollection : Collection<WizardStep>
    {
        private readonly WizardControl _owner;
        internal WizardStepCollection(WizardControl owner) { _owner = owner; }

        public void AddRange(WizardStep[] steps)
        {
            foreach (WizardStep step in steps) Add(step);
        }

        protected override void InsertItem(int index, WizardStep item)
        {
            base.InsertItem(index, item);
            item.Dock = DockStyle.Fill;
            _owner.StepArea.Controls.Add(item);
            _owner.CurrentStepIndex = Math.Max(_owner.CurrentStepIndex, 0);
        }
    }

    public class WizardControl : UserControl
    {
        internal readonly Panel StepArea = new Panel { Dock = DockStyle.Fill };
        private readonly Panel _buttonBar = new Panel { Dock = DockStyle.Bottom, Height = 40 };
        private readonly Button _help = new Button { Name = "helpButton", Text = "Help", Location = new Point(10, 8) };
        private readonly Button _eula = new Button { Name = "eulaButton", Text = "Eula", Location = new Point(90, 8) };
        private readonly Button _back = new Button { Name = "backButton", Text = "< Back", Anchor = AnchorStyles.Top | AnchorStyles.Right };
        private readonly Button _next = new Button { Name = "nextButton", Text = "Next >", Anchor = AnchorStyles.Top | AnchorStyles.Right };
        private readonly Button _cancel = new Button { Name = "cancelButton", Text = "Cancel", Anchor = AnchorStyles.Top | AnchorStyles.Right };
        private int _currentStepIndex = -1;
        private bool _backButtonEnabled = true;

        public event GenericCancelEventHandler<WizardControl> NextButtonClick;
        public event EventHandler FinishButtonClick;
        public event EventHandler CancelButtonClick;

        public WizardControl()
        {
            WizardSteps = new WizardStepCollection(this);
            _buttonBar.Width = Width;
            _cancel.Location = new Point(Width - 85, 8);
            _next.Location = new Point(Width - 170, 8);
            _back.Location = new Point(Width - 250, 8);
            _buttonBar.Controls.AddRange(new Control[] { _help, _eula, _back, _next, _cancel });
            Controls.Add(StepArea);
            Controls.Add(_buttonBar);

            _back.Click += (s, e) => CurrentStepIndex--;
            _next.Click += (s, e) => Next();
            _cancel.Click += (s, e) => { if (CancelButtonClick != null) CancelButtonClick(this, EventArgs.Empty); };
        }

        public WizardStepCollection WizardSteps { get; private set; }

        /// <summary>The index of the step shown; setting it shows that step.</summary>
        public int CurrentStepIndex
        {
            get { return _currentStepIndex; }
            set
            {
                _currentStepIndex = value;
                // Every step stays visible under the one in front, so its controls are created
                // with the form and can take data before the step is shown.
                WizardSteps[value].BringToFront();
                _back.Enabled = _backButtonEnabled && value > 0;
                _next.Text = value == WizardSteps.Count - 1 ? "Finish" : "Next >";
            }
        }

        /// <summary>
        /// Next asks NextButtonClick, and moves on unless a handler cancelled; on the last step the
        /// button is Finish and raises FinishButtonClick.
        /// </summary>
        private void Next()
        {
            if (_currentStepIndex == WizardSteps.Count - 1)
            {
                if (FinishButtonClick != null) FinishButtonClick(this, EventArgs.Empty);
                return;
            }
            var args = new GenericCancelEventArgs<WizardControl>(this);
            if (NextButtonClick != null) NextButtonClick(this, args);
            if (!args.Cancel) CurrentStepIndex++;
        }

        public bool BackButtonEnabled
        {
            get { return _backButtonEnabled; }
            set { _backButtonEnabled = value; _back.Enabled = value && _currentStepIndex > 0; }
        }
        public bool BackButtonVisible { get { return _back.Visible; } set { _back.Visible = value; } }
        public bool NextButtonEnabled { get { return _next.Enabled; } set { _next.Enabled = value; } }
        public bool NextButtonVisible { get { return _next.Visible; } set { _next.Visible = value; } }
        public bool CancelButtonEnabled { get { return _cancel.Enabled; } set { _cancel.Enabled = value; } }
        public bool CancelButtonVisible { get { return _cancel.Visible; } set { _cancel.Visible = value; } }
        public bool HelpButtonEnabled { get { return _help.Enabled; } set { _help.Enabled = value; } }
        public bool HelpButtonVisible { get { return _help.Visible; } set { _help.Visible = value; } }
        public bool EulaButtonEnabled { get { return _eula.Enabled; } set { _eula.Enabled = value; } }
        public bool EulaButtonVisible { get { return _eula.Visible; } set { _eula.Visible = value; } }
        public string EulaButtonText { get { return _eula.Text; } set { _eula.Text = value; } }
    }

    /// <summary>A page of the wizard: its controls under a header with the title and subtitle.</summary>
    public class WizardStep : Panel
    {
        private string _title, _subtitle;

        public WizardStep()
        {
            DoubleBuffered = true;
            BackgroundImageLayout = ImageLayout.Stretch;
        }

        public string Title { get { return _title; } set { _title = value; Invalidate(); } }
        public string Subtitle { get { return _subtitle; } set { _subtitle = value; Invalidate(); } }
        public Image BindingImage { get { return BackgroundImage; } set { BackgroundImage = value; } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (var bold = new Font(Font.FontFamily, 10, FontStyle.Bold))
                TextRenderer.DrawText(e.Graphics, Title, bold, new Point(12, 10), ForeColor);
            TextRenderer.DrawText(e.Graphics, Subtitle, Font, new Rectangle(24, 32, Width - 90, 36), ForeColor, TextFormatFlags.WordBreak);
        }
    }

    public class IntermediateStep : WizardStep
    {
    }

    public class FinishStep : WizardStep
    {
    }

    /// <summary>The first page, with an icon at the right of its header.</summary>
    public class StartStep : WizardStep
    {
        private Image _icon;
        public Image Icon { get { return _icon; } set { _icon = value; Invalidate(); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (Icon != null) e.Graphics.DrawImage(Icon, Width - 60, 8, 48, 48);
        }
    }
}
