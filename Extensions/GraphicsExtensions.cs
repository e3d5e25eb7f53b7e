/*
 * Adds circle and triangle drawing to System.Drawing Graphics as extension methods, each in an
 * integer and a float overload that differ only in coordinate types. Circles become the bounding
 * square of an ellipse centred on the given point. Triangles are built as a closed GraphicsPath
 * from exactly three vertices and handed to the Graphics outline or fill call. No state is kept
 * between calls, and the caller's Pen or Brush is used but not disposed here.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace Zennodex.Extensions
{
    public static class GraphicsExtensions
    {
        /// <summary>
        /// Draws an outlined circle.
        /// </summary>
        public static void DrawCircle(this Graphics source, Pen pen, Point center, int radius)
        {
            var diameter = radius * 2;
            // The ellipse call takes a bounding box, so its top-left corner sits one radius up and
            // left of the centre; for example, centre (10, 20) with radius 5 gives a rectangle at
            // (5, 15) that is 10 wide and 10 high.
            var bounds = new Rectangle(center.X - radius, center.Y - radius, diameter, diameter);
            source.DrawEllipse(pen, bounds);
        }

        /// <summary>
        /// Draws an outlined circle.
        /// </summary>
        public static void DrawCircle(this Graphics source, Pen pen, PointF center, float radius)
        {
            // Float math keeps fractional sizes, so a radius of 2.5 gives a diameter of 5 with no
            // rounding.
            var diameter = radius * 2;
            var bounds = new RectangleF(center.X - radius, center.Y - radius, diameter, diameter);
            source.DrawEllipse(pen, bounds);
        }

        /// <summary>
        /// Draws a filled circle.
        /// </summary>
        public static void FillCircle(this Graphics source, Brush brush, Point center, int radius)
        {
            var diameter = radius * 2;
            var bounds = new Rectangle(center.X - radius, center.Y - radius, diameter, diameter);
            source.FillEllipse(brush, bounds);
        }

        /// <summary>
        /// Draws a filled circle.
        /// </summary>
        public static void FillCircle(this Graphics source, Brush brush, PointF center, float radius)
        {
            var diameter = radius * 2;
            var bounds = new RectangleF(center.X - radius, center.Y - radius, diameter, diameter);
            source.FillEllipse(brush, bounds);
        }

        /// <summary>
        /// Draws an outlined triangle.
        /// </summary>
        public static void DrawTriangle(this Graphics source, Pen pen, Point[] vertices)
        {
            // Any count other than three is rejected before a path is built, and a null array
            // fails here when Length is read.
            if (vertices.Length != 3) { throw new ArgumentException("Exactly three vertices must be provided.", nameof(vertices)); }

            // The using block releases the path's GDI+ resources once drawing ends, even if
            // DrawPath throws.
            using (var path = new GraphicsPath())
            {
                // AddLines joins the vertices in order as two connected segments.
                path.AddLines(vertices);
                // Closing the figure adds the third side back to the first vertex, without which
                // the outline would stay open.
                path.CloseFigure();
                source.DrawPath(pen, path);
            }
        }

        /// <summary>
        /// Draws an outlined triangle.
        /// </summary>
        public static void DrawTriangle(this Graphics source, Pen pen, PointF[] vertices)
        {
            if (vertices.Length != 3) { throw new ArgumentException("Exactly three vertices must be provided.", nameof(vertices)); }

            using (var path = new GraphicsPath())
            {
                path.AddLines(vertices);
                path.CloseFigure();
                source.DrawPath(pen, path);
            }
        }

        /// <summary>
        /// Draws a filled triangle.
        /// </summary>
        public static void FillTriangle(this Graphics source, Brush brush, Point[] vertices)
        {
            if (vertices.Length != 3) { throw new ArgumentException("Exactly three vertices must be provided.", nameof(vertices)); }

            using (var path = new GraphicsPath())
            {
                path.AddLines(vertices);
                path.CloseFigure();
                source.FillPath(brush, path);
            }
        }

        /// <summary>
        /// Draws a filled triangle.
        /// </summary>
        public static void FillTriangle(this Graphics source, Brush brush, PointF[] vertices)
        {
            if (vertices.Length != 3) { throw new ArgumentException("Exactly three vertices must be provided.", nameof(vertices)); }

            using (var path = new GraphicsPath())
            {
                path.AddLines(vertices);
                path.CloseFigure();
                source.FillPath(brush, path);
            }
        }
    }
}
