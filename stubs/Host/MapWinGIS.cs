// Stand-in for the GIS host's map component types (its own namespace): shapefiles read
// through NetTopologySuite, extents, points and the enumerations the plug-ins use.
using System.Collections.Generic;
using System.Linq;
using NetTopologySuite.Geometries;
using NetTopologySuite.IO.Esri;
using NetTopologySuite.IO.Esri.Dbf;

namespace MapWinGIS
{
    public enum tkCursorMode { cmZoomIn, cmZoomOut, cmPan, cmSelection, cmNone }
    public enum SelectMode { INTERSECTION, INCLUSION }
    public enum tkDrawReferenceList { dlScreenReferencedList, dlSpatiallyReferencedList }
    public enum FieldType { STRING_FIELD, INTEGER_FIELD, DOUBLE_FIELD }
    public enum ShpfileType { SHP_NULLSHAPE, SHP_POINT, SHP_POLYLINE, SHP_POLYGON }

    public class Point
    {
        public double x { get; set; }
        public double y { get; set; }
    }

    public class Extents
    {
        public double xMin { get; private set; }
        public double yMin { get; private set; }
        public double zMin { get; private set; }
        public double xMax { get; private set; }
        public double yMax { get; private set; }
        public double zMax { get; private set; }

        public void SetBounds(double xMin, double yMin, double zMin, double xMax, double yMax, double zMax)
        {
            this.xMin = xMin; this.yMin = yMin; this.zMin = zMin;
            this.xMax = xMax; this.yMax = yMax; this.zMax = zMax;
        }

        internal Envelope ToEnvelope() { return new Envelope(xMin, xMax, yMin, yMax); }
    }

    public class Field
    {
        public string Name { get; set; }
        public FieldType Type { get; set; }
    }

    public class Grid
    {
        public string CdlgFilter { get { return "ASCII Grids (*.asc)|*.asc"; } }
    }

    public class Shapefile
    {
        private Field[] _fields = new Field[0];
        private readonly List<object[]> _rows = new List<object[]>();
        internal readonly List<Geometry> Shapes = new List<Geometry>();

        public string Filename { get; private set; }
        public ShpfileType ShapefileType { get; private set; }
        public int NumShapes { get { return Shapes.Count; } }
        public int NumFields { get { return _fields.Length; } }
        public string CdlgFilter { get { return "ESRI Shapefiles (*.shp)|*.shp"; } }

        public bool Open(string ShapefileName)
        {
            using (var reader = NetTopologySuite.IO.Esri.Shapefile.OpenRead(ShapefileName))
            {
                _fields = reader.Fields.Select(f => new Field
                {
                    Name = f.Name,
                    Type = f.FieldType == DbfType.Character ? FieldType.STRING_FIELD
                        : f.NumericScale == 0 && f.FieldType == DbfType.Numeric ? FieldType.INTEGER_FIELD : FieldType.DOUBLE_FIELD
                }).ToArray();
                while (reader.Read())
                {
                    Shapes.Add(reader.Geometry);
                    _rows.Add(reader.Fields.Select(f => f.Value).ToArray());
                }
            }
            Filename = ShapefileName;
            Geometry first = Shapes.FirstOrDefault(g => g != null && !g.IsEmpty);
            // The type is taken from the first non-empty shape and can only be point, polyline,
            // polygon or null shape, with no Z, M or multipoint kinds, whereas MapWinGIS reads the
            // shape type from the file header.
            ShapefileType = first is Polygon || first is MultiPolygon ? ShpfileType.SHP_POLYGON
                : first is LineString || first is MultiLineString ? ShpfileType.SHP_POLYLINE
                : first != null ? ShpfileType.SHP_POINT : ShpfileType.SHP_NULLSHAPE;
            // Open always returns true here, and a file that cannot be read throws from the reader
            // instead, whereas MapWinGIS's Open returns false on failure.
            return true;
        }

        public Field get_Field(int FieldIndex) { return _fields[FieldIndex]; }
        public Field Field(int FieldIndex) { return _fields[FieldIndex]; }

        public object get_CellValue(int FieldIndex, int ShapeIndex) { return _rows[ShapeIndex][FieldIndex]; }

        public Extents Extents
        {
            get
            {
                var env = new Envelope();
                foreach (Geometry g in Shapes) env.ExpandToInclude(g.EnvelopeInternal);
                var ext = new Extents();
                ext.SetBounds(env.MinX, env.MinY, 0, env.MaxX, env.MaxY, 0);
                return ext;
            }
        }

        /// <summary>Tests each shape's extent against the box; Result gets the indices of the shapes that pass.</summary>
        public bool SelectShapes(Extents BoundBox, double Tolerance, SelectMode SelectMode, ref object Result)
        {
            Envelope box = BoundBox.ToEnvelope();
            box.ExpandBy(Tolerance);
            int[] found = Enumerable.Range(0, Shapes.Count).Where(i => SelectMode == SelectMode.INTERSECTION
                ? box.Intersects(Shapes[i].EnvelopeInternal) : box.Contains(Shapes[i].EnvelopeInternal)).ToArray();
            Result = found;
            return found.Length > 0;
        }
    }
}

namespace MapWinGeoProc
{
    /// <summary>Stand-in for the geoprocessing library's projection call. It converts nothing.</summary>
    public static class SpatialReference
    {
        public static bool ProjectPoint(ref double x, ref double y, string sourceProj, string destProj)
        {
            if (sourceProj == destProj) return true;
            throw new System.NotSupportedException("The host stand-in does not reproject points.");
        }
    }
}
