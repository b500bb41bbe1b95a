// Stand-in for the third-party imaging SDK (namespaces Atalasoft.*), which no registry serves.
// Annotations in layers drawn over a WorkspaceViewer's image, picked, moved and resized with the
// mouse while the interact mode is Selection, and burned into the image's pixels on request.
// Annotations work in image pixels; the concrete shapes derive from Annotation.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;
using Atalasoft.Imaging.WinControls;

namespace Atalasoft.Imaging.Annotate
{
    /// <summary>
    /// Layers keep each annotation's Layer link and each layer's Viewer link in step whenever items
    /// are inserted, replaced, removed or cleared, and repaint the viewer each time. The controller
    /// makes a default layer on demand and tracks the active annotation among the selected ones.
    /// The viewer paints every layer, and in Selection mode it then outlines the selected
    /// annotations of unlocked layers with corner grips sized Grip/Zoom, which is 5 screen pixels
    /// at any zoom. A left press on a grip of the active annotation resizes it against the opposite
    /// corner. Otherwise the topmost hit in an unlocked layer is selected and dragged until
    /// release.
    /// </summary>
    public enum AnnotateInteractMode
    {
        None,
        Selection
    }

    public enum StackOrderMethod
    {
        Bottom
    }

    public abstract class Annotation
    {
        public virtual PointF Location { get; set; }
        public virtual SizeF Size { get; set; }
        public virtual bool Selected { get; set; }
        /// <summary>The layer that holds the annotation, if any.</summary>
        public Layer Layer { get; internal set; }

        /// <summary>Draws the annotation; the graphics works in image pixels.</summary>
        public abstract void Draw(Graphics g);

        /// <summary>Whether an image point lies on the annotation, within a tolerance in image pixels.</summary>
        public virtual bool HitTest(PointF point, float tolerance)
        {
            RectangleF bounds = AnnotateViewer.Normalize(new RectangleF(Location, Size));
            bounds.Inflate(tolerance, tolerance);
            return bounds.Contains(point);
        }

        /// <summary>Repaints the viewer that shows the annotation.</summary>
        public void Refresh() { Layer?.Viewer?.Invalidate(); }
    }

    public class AnnotationCollection : Collection<Annotation> { }

    public class Layer : AnnotationCollection
    {
        public Layer() : this("Layer") { }
        public Layer(string name) { Name = name; }

        public string Name { get; set; }
        internal bool Locked;
        internal AnnotateViewer Viewer;

        /// <summary>A locked layer is drawn but its annotations can't be picked or moved.</summary>
        public void Lock() { Locked = true; }
        public void Unlock() { Locked = false; }

        protected override void InsertItem(int index, Annotation item)
        {
            base.InsertItem(index, item);
            item.Layer = this;
            Viewer?.Invalidate();
        }

        protected override void SetItem(int index, Annotation item)
        {
            this[index].Layer = null;
            base.SetItem(index, item);
            item.Layer = this;
            Viewer?.Invalidate();
        }

        protected override void RemoveItem(int index)
        {
            this[index].Layer = null;
            base.RemoveItem(index);
            Viewer?.Invalidate();
        }

        protected override void ClearItems()
        {
            foreach (Annotation item in this) item.Layer = null;
            base.ClearItems();
            Viewer?.Invalidate();
        }
    }

    /// <summary>The viewer's layers, drawn from the first (bottom) to the last (top).</summary>
    public class LayerCollection : Collection<Layer>
    {
        private readonly AnnotateViewer mViewer;

        internal LayerCollection(AnnotateViewer viewer) { mViewer = viewer; }

        public void ChangeStackOrder(Layer layer, StackOrderMethod method)
        {
            if (!Remove(layer)) return;
            Insert(0, layer);
        }

        protected override void InsertItem(int index, Layer item)
        {
            base.InsertItem(index, item);
            item.Viewer = mViewer;
            mViewer.Invalidate();
        }

        protected override void SetItem(int index, Layer item)
        {
            this[index].Viewer = null;
            base.SetItem(index, item);
            item.Viewer = mViewer;
            mViewer.Invalidate();
        }

        protected override void RemoveItem(int index)
        {
            this[index].Viewer = null;
            base.RemoveItem(index);
            mViewer.Invalidate();
        }

        protected override void ClearItems()
        {
            foreach (Layer item in this) item.Viewer = null;
            base.ClearItems();
            mViewer.Invalidate();
        }
    }

    /// <summary>The annotations of one viewer: its layers, the current layer, the selection.</summary>
    public class AnnotationController
    {
        private readonly AnnotateViewer mViewer;
        private Layer mCurrentLayer;
        private Annotation mActiveAnnotation;
        private AnnotateInteractMode mInteractMode = AnnotateInteractMode.Selection;

        internal AnnotationController(AnnotateViewer viewer)
        {
            mViewer = viewer;
            Layers = new LayerCollection(viewer);
        }

        public LayerCollection Layers { get; }

        /// <summary>The layer that takes new annotations; one is made when the viewer has none.</summary>
        public Layer CurrentLayer
        {
            get
            {
                if (mCurrentLayer == null || !Layers.Contains(mCurrentLayer))
                {
                    if (Layers.Count == 0) Layers.Add(new Layer());
                    mCurrentLayer = Layers[Layers.Count - 1];
                }
                return mCurrentLayer;
            }
        }

        public AnnotateInteractMode InteractMode
        {
            get => mInteractMode;
            set { mInteractMode = value; mViewer.Invalidate(); }
        }

        /// <summary>The selected annotation last picked, else the first selected one.</summary>
        public Annotation ActiveAnnotation
        {
            get
            {
                if (mActiveAnnotation != null && mActiveAnnotation.Selected && mActiveAnnotation.Layer?.Viewer == mViewer)
                    return mActiveAnnotation;
                return All.FirstOrDefault(a => a.Selected);
            }
            set
            {
                if (value != null) value.Selected = true;
                mActiveAnnotation = value;
                mViewer.Invalidate();
            }
        }

        public AnnotationCollection SelectedAnnotations
        {
            get
            {
                AnnotationCollection selected = new AnnotationCollection();
                foreach (Annotation a in All.Where(a => a.Selected)) selected.Add(a);
                return selected;
            }
        }

        internal IEnumerable<Annotation> All => Layers.SelectMany(l => l);
    }

    public class AnnotateViewer : WorkspaceViewer
    {
        private const float Grip = 5;
        private Annotation mDragged;
        private PointF mDragStart, mStartLocation, mAnchor;
        private bool mResizing;

        public AnnotateViewer() { Annotations = new AnnotationController(this); }

        public AnnotationController Annotations { get; }

        /// <summary>Draws the layer's annotations into the image's pixels. An indexed image becomes
        /// a 24-bit one; any other keeps its buffer.</summary>
        public void Burn(Layer layer)
        {
            if (Image == null || layer == null) return;
            using (Bitmap bitmap = Image.GetBitmap())
            {
                bool indexed = Image.Palette != null;
                Bitmap canvas = indexed ? new Bitmap(Image.Width, Image.Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb) : bitmap;
                using (Graphics g = Graphics.FromImage(canvas))
                {
                    if (indexed) g.DrawImage(bitmap, new Rectangle(0, 0, Image.Width, Image.Height));
                    foreach (Annotation a in layer) a.Draw(g);
                }
                if (indexed)
                {
                    Image = AtalaImage.FromBitmap(canvas);
                    canvas.Dispose();
                }
                else
                {
                    Image.CopyFrom(canvas);
                    Invalidate();
                }
            }
        }

        internal static RectangleF Normalize(RectangleF r) =>
            RectangleF.FromLTRB(Math.Min(r.Left, r.Right), Math.Min(r.Top, r.Bottom), Math.Max(r.Left, r.Right), Math.Max(r.Top, r.Bottom));

        private static PointF[] Corners(Annotation a)
        {
            RectangleF r = Normalize(new RectangleF(a.Location, a.Size));
            return new[] { new PointF(r.Left, r.Top), new PointF(r.Right, r.Top), new PointF(r.Right, r.Bottom), new PointF(r.Left, r.Bottom) };
        }

        private IEnumerable<Annotation> Pickable =>
            Annotations.Layers.Where(l => !l.Locked).SelectMany(l => l);

        protected override void PaintOverImage(Graphics g)
        {
            foreach (Layer layer in Annotations.Layers)
                foreach (Annotation a in layer) a.Draw(g);
            if (Annotations.InteractMode != AnnotateInteractMode.Selection) return;
            float grip = (float)(Grip / Zoom);
            using (Pen outline = new Pen(Color.White, (float)(1 / Zoom)) { DashStyle = DashStyle.Dash })
                foreach (Annotation a in Pickable.Where(a => a.Selected))
                {
                    RectangleF r = Normalize(new RectangleF(a.Location, a.Size));
                    g.DrawRectangle(outline, r.X, r.Y, r.Width, r.Height);
                    foreach (PointF c in Corners(a))
                    {
                        g.FillRectangle(Brushes.White, c.X - grip, c.Y - grip, 2 * grip, 2 * grip);
                        g.DrawRectangle(Pens.Black, c.X - grip, c.Y - grip, 2 * grip, 2 * grip);
                    }
                }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            if (e.Button != MouseButtons.Left || Image == null || Annotations.InteractMode != AnnotateInteractMode.Selection) return;
            PointF p = ClientToImage(e.Location);
            float tolerance = (float)(Grip / Zoom);
            Annotation active = Annotations.ActiveAnnotation;
            if (active != null && active.Layer != null && !active.Layer.Locked)
            {
                PointF[] corners = Corners(active);
                for (int i = 0; i < 4; i++)
                    if (Math.Abs(corners[i].X - p.X) <= tolerance && Math.Abs(corners[i].Y - p.Y) <= tolerance)
                    {
                        mDragged = active;
                        mResizing = true;
                        mAnchor = corners[(i + 2) % 4];
                        return;
                    }
            }
            Annotation hit = Pickable.Reverse().FirstOrDefault(a => a.HitTest(p, tolerance));
            if (hit == null || !hit.Selected)
                foreach (Annotation a in Annotations.All) a.Selected = false;
            if (hit != null)
            {
                Annotations.ActiveAnnotation = hit;
                mDragged = hit;
                mResizing = false;
                mDragStart = p;
                mStartLocation = hit.Location;
            }
            Invalidate();
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (mDragged == null || e.Button != MouseButtons.Left) return;
            PointF p = ClientToImage(e.Location);
            if (mResizing)
            {
                RectangleF r = RectangleF.FromLTRB(Math.Min(mAnchor.X, p.X), Math.Min(mAnchor.Y, p.Y), Math.Max(mAnchor.X, p.X), Math.Max(mAnchor.Y, p.Y));
                mDragged.Location = r.Location;
                mDragged.Size = r.Size;
            }
            else
                mDragged.Location = new PointF(mStartLocation.X + p.X - mDragStart.X, mStartLocation.Y + p.Y - mDragStart.Y);
            Invalidate();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            mDragged = null;
        }
    }
}
