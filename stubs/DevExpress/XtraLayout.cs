// Stand-in for DevExpress (XtraLayout), which no package registry serves. It holds only what
// frmInputBox calls, on plain Windows Forms: a LayoutControl places each item's control where the
// designer put the item, scaled with the form, and draws the item's caption beside it (above it for
// Locations.Top).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;

namespace DevExpress.XtraLayout
{
    public enum SizeConstraintsType
    {
        Default,
        Custom
    }

    public class LayoutControl : Control, ISupportInitialize, IStyleController
    {
        // Gap around an item's content, and between a caption and its control.
        private const int ItemPadding = 2;
        private const int TextToControl = 3;
        // The root group's indent when it has no borders but EnableIndentsWithoutBorders is on.
        private const int GroupIndent = 10;

        private LayoutControlGroup mRoot;
        // The form's automatic scaling, which the designer's places are multiplied by.
        private SizeF mScale = new SizeF(1f, 1f);

        public LayoutControl()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true);
        }

        /// <summary>
        /// In this stub AllowCustomization is only stored and nothing reads it, whereas in
        /// DevExpress it decides whether the user may rearrange the layout at run time.
        /// </summary>
        public bool AllowCustomization { get; set; } = true;

        public LayoutControlGroup Root
        {
            get => mRoot;
            set
            {
                mRoot = value;
                PlaceItems();
            }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
            PlaceItems();
        }

        protected override void ScaleControl(SizeF factor, BoundsSpecified specified)
        {
            mScale = new SizeF(mScale.Width * factor.Width, mScale.Height * factor.Height);
            base.ScaleControl(factor, specified);
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            PlaceItems();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (mRoot == null)
                return;
            foreach (BaseLayoutItem item in mRoot.Items)
            {
                if (item is LayoutControlItem && item.TextVisible && !string.IsNullOrEmpty(item.Text))
                    TextRenderer.DrawText(e.Graphics, item.Text, Font, TextBounds(item), ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.NoPadding);
            }
        }

        /// <summary>Where an item lies in this control: the designer's place, inside the root's indent.</summary>
        private Rectangle ItemBounds(BaseLayoutItem item)
        {
            int indent = mRoot.EnableIndentsWithoutBorders == DefaultBoolean.True ? GroupIndent : 0;
            Rectangle r = Scaled(new Rectangle(mRoot.Location.X + indent + item.Location.X, mRoot.Location.Y + indent + item.Location.Y, item.Size.Width, item.Size.Height));
            r.Inflate(-ItemPadding, -ItemPadding);
            return r;
        }

        private Rectangle Scaled(Rectangle r)
        {
            return Rectangle.Round(new RectangleF(r.X * mScale.Width, r.Y * mScale.Height, r.Width * mScale.Width, r.Height * mScale.Height));
        }

        private Rectangle TextBounds(BaseLayoutItem item)
        {
            Rectangle r = ItemBounds(item);
            Size text = Scaled(new Rectangle(Point.Empty, item.TextSize)).Size;
            return ((LayoutControlItem)item).TextLocation == Locations.Top
                ? new Rectangle(r.X, r.Y, r.Width, text.Height)
                : new Rectangle(r.X, r.Y, text.Width, r.Height);
        }

        private void PlaceItems()
        {
            if (mRoot == null)
                return;
            foreach (BaseLayoutItem item in mRoot.Items)
            {
                LayoutControlItem controlItem = item as LayoutControlItem;
                if (controlItem?.Control == null)
                    continue;
                Rectangle r = ItemBounds(item);
                if (item.TextVisible && controlItem.TextLocation == Locations.Top)
                {
                    int textHeight = TextBounds(item).Height + TextToControl;
                    r = new Rectangle(r.X, r.Y + textHeight, r.Width, r.Height - textHeight);
                }
                else if (item.TextVisible)
                {
                    int textWidth = TextBounds(item).Width + TextToControl;
                    r = new Rectangle(r.X + textWidth, r.Y, r.Width - textWidth, r.Height);
                }
                controlItem.Control.Bounds = r;
            }
            Invalidate();
        }
    }

    public class BaseLayoutItem : Component, ISupportInitialize
    {
        public string Name { get; set; }

        public string Text { get; set; }

        public Point Location { get; set; }

        public Size Size { get; set; }

        public Size TextSize { get; set; }

        public virtual bool TextVisible { get; set; } = true;

        public bool AllowHotTrack { get; set; } = true;

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }

    public class LayoutControlGroup : BaseLayoutItem
    {
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }

        /// <summary>
        /// In this stub GroupBordersVisible is never read, so no group frame or caption is drawn;
        /// in DevExpress, true draws the group's border and caption.
        /// </summary>
        public bool GroupBordersVisible { get; set; } = true;

        public List<BaseLayoutItem> Items { get; } = new List<BaseLayoutItem>();
    }

    public class LayoutControlItem : BaseLayoutItem
    {
        public Control Control { get; set; }

        public Locations TextLocation { get; set; }

        /// <summary>
        /// In this stub MinSize, MaxSize and SizeConstraintsType are only stored, so each item
        /// keeps the designer's size; in DevExpress, SizeConstraintsType.Custom makes MinSize and
        /// MaxSize limit the item's size.
        /// </summary>
        public Size MaxSize { get; set; }

        public Size MinSize { get; set; }

        public SizeConstraintsType SizeConstraintsType { get; set; }
    }

    public class EmptySpaceItem : BaseLayoutItem
    {
        public override bool TextVisible { get; set; }
    }
}
