// Stand-in for the MetaDraw ActiveX control, a plain renderer with only the members that CLIMCAN reaches. The
// AxHost stand-in creates it by its Guid, the control's clsid, and calls it by member name. It reads the drawing
// format of the project's .mdp files (UTF-8 text): a line "size W H", then one object a line,
// "TagName;TagValue;flags;colour;x1,y1 x2,y2 ..." (flags: hotspot, hidden; colour #RRGGBB, empty for an outline
// only). It paints the visible objects scaled to its host and, from the host's mouse events, fires OnHotSpot
// (enter, over, leave) and, on a click, HitObject for the topmost hot-spot object under the pointer, visible or
// not, which it makes the current object first.
namespace AxMetaDrawLib
{
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Drawing.Drawing2D;
    using System.IO;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using MetaDrawLib;

    [Guid("644d8000-3033-a583-ad61-00403333ec93")]
    internal sealed class MetaDraw
    {
        private sealed class DrawObject
        {
            public string TagName;
            public string TagValue;
            public bool HotSpot;
            public bool Visible;
            public Color? Fill;
            public GraphicsPath Shape;
        }

        private readonly Control host;
        private readonly List<DrawObject> objects = new List<DrawObject>();
        private Size extent;
        private int current;
        private DrawObject hover;
        private _DMetaDrawEvents sink;

        public MetaDraw(Control host, byte[] state)
        {
            this.host = host;
            Clear();
            if (state != null)
            {
                Read(new MemoryStream(state));
            }
            host.Paint += (sender, e) => Draw(e.Graphics, ToHost());
            host.Resize += (sender, e) => host.Invalidate();
            host.MouseMove += (sender, e) => Hover(e.Location);
            host.MouseLeave += (sender, e) => Hover(null);
            host.MouseClick += (sender, e) => Hit(e.Location);
        }

        public void Advise(object sink)
        {
            this.sink = (_DMetaDrawEvents)sink;
        }

        public int LoadPicture(object vtVar, short nPicDst, [Optional] object nPicType)
        {
            using (FileStream file = File.OpenRead((string)vtVar))
            {
                Read(file);
            }
            host.Invalidate();
            return objects.Count;
        }

        public void Clear()
        {
            objects.Clear();
            extent = new Size(2, 2);
            current = 0;
            hover = null;
            host.Invalidate();
        }

        public void Refresh()
        {
            host.Refresh();
        }

        /// <summary>
        /// Makes the first tagged object whose tag value matches, under that tag name or any ("*"), the current
        /// object and returns its number (from 1); 0 and no current object when none matches.
        /// </summary>
        public int FindObjectTags(string szTagName, object varTagVal, int nOptions)
        {
            string value = Convert.ToString(varTagVal);
            current = 1 + objects.FindIndex(o => o.TagName.Length > 0 && (szTagName == "*" || o.TagName == szTagName) && o.TagValue == value);
            return current;
        }

        public int Current
        {
            get { return current; }
            set { current = value; }
        }

        public string ObjTag
        {
            get { return current == 0 ? "" : objects[current - 1].TagValue; }
        }

        public bool ObjVisible
        {
            get { return current != 0 && objects[current - 1].Visible; }
            set
            {
                if (current != 0)
                {
                    objects[current - 1].Visible = value;
                    host.Invalidate();
                }
            }
        }

        public C_DrawMode DrawMode { get; set; }

        /// <summary>
        /// The drawing at its own extent; an empty control's picture is 2 by 2 pixels.
        /// </summary>
        public Image Picture
        {
            get
            {
                Bitmap picture = new Bitmap(extent.Width, extent.Height);
                using (Graphics g = Graphics.FromImage(picture))
                {
                    Draw(g, new Matrix());
                }
                return picture;
            }
        }

        private void Read(Stream stream)
        {
            objects.Clear();
            current = 0;
            hover = null;
            using (StreamReader reader = new StreamReader(stream))
            {
                string[] size = reader.ReadLine().Split(' ');
                extent = new Size(int.Parse(size[1]), int.Parse(size[2]));
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    if (line.Trim().Length == 0)
                    {
                        continue;
                    }
                    string[] field = line.Split(';');
                    DrawObject o = new DrawObject { TagName = field[0], TagValue = field[1], Shape = new GraphicsPath() };
                    o.HotSpot = field[2].Contains("hotspot");
                    o.Visible = !field[2].Contains("hidden");
                    o.Fill = field[3].Length == 0 ? (Color?)null : ColorTranslator.FromHtml(field[3]);
                    List<PointF> points = new List<PointF>();
                    foreach (string pair in field[4].Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries))
                    {
                        string[] xy = pair.Split(',');
                        points.Add(new PointF(int.Parse(xy[0]), int.Parse(xy[1])));
                    }
                    o.Shape.AddPolygon(points.ToArray());
                    objects.Add(o);
                }
            }
        }

        /// <summary>
        /// Drawing units to host pixels: the drawing scaled to fit the host, centred.
        /// </summary>
        private Matrix ToHost()
        {
            float scale = Math.Min((float)host.ClientSize.Width / extent.Width, (float)host.ClientSize.Height / extent.Height);
            Matrix m = new Matrix();
            m.Translate((host.ClientSize.Width - extent.Width * scale) / 2, (host.ClientSize.Height - extent.Height * scale) / 2);
            m.Scale(scale, scale);
            return m;
        }

        private void Draw(Graphics g, Matrix transform)
        {
            g.SmoothingMode = SmoothingMode.AntiAlias;
            foreach (DrawObject o in objects)
            {
                if (!o.Visible)
                {
                    continue;
                }
                using (GraphicsPath path = (GraphicsPath)o.Shape.Clone())
                {
                    path.Transform(transform);
                    if (o.Fill.HasValue)
                    {
                        using (Brush brush = new SolidBrush(o.Fill.Value))
                        {
                            g.FillPath(brush, path);
                        }
                    }
                    g.DrawPath(Pens.DimGray, path);
                }
            }
        }

        private DrawObject HotSpotAt(Point? location)
        {
            if (location == null || objects.Count == 0)
            {
                return null;
            }
            Matrix toDrawing = ToHost();
            toDrawing.Invert();
            PointF[] p = { location.Value };
            toDrawing.TransformPoints(p);
            return objects.FindLast(o => o.HotSpot && o.Shape.IsVisible(p[0]));
        }

        private void Hover(Point? location)
        {
            DrawObject under = HotSpotAt(location);
            if (hover != null && hover != under)
            {
                FireHotSpot(hover, location ?? Point.Empty, C_HotSpotEvent.EHS_LEAVE);
            }
            if (under != null)
            {
                FireHotSpot(under, location.Value, under == hover ? C_HotSpotEvent.EHS_OVER : C_HotSpotEvent.EHS_ENTER);
            }
            hover = under;
        }

        private void FireHotSpot(DrawObject o, Point location, C_HotSpotEvent kind)
        {
            current = objects.IndexOf(o) + 1;
            short state = (short)kind;
            if (sink != null)
            {
                sink.OnHotSpot(location.X, location.Y, ref state);
            }
        }

        private void Hit(Point location)
        {
            DrawObject under = HotSpotAt(location);
            if (under != null)
            {
                current = objects.IndexOf(under) + 1;
                if (sink != null)
                {
                    sink.HitObject(location.X, location.Y);
                }
            }
        }
    }
}
