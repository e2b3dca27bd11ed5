/*
 * Builds a fixed floor plan as six rooms, each shape a single closed polygon in one shared
 * coordinate space, with labels taken from resource strings. SampleForm uses it as a chart's data
 * source. The first entry outlines the whole plan, and the five labelled rooms lie inside that
 * outline with unassigned floor between them: the rooms cover 20 + 15 + 6 + 12 + 16 = 69 of its 91
 * square units.
 */
using System.Collections.Generic;
using Infragistics.Win.DataVisualization;
using Infragistics.Samples.Properties;

namespace Infragistics.Samples
{
    public class RoomList : List<Room>
    {
        public RoomList()
        {
            
            // Label is left unset here, so this outline is the only room whose label is null.
            Room unNamed = new Room()
            {
                Points = new List<List<Point>>()
            };
            // Vertices run in order around the boundary, and the notch through (10,7) and (7,10)
            // removes a 3 by 3 corner, so the area is 100 - 9 = 91.
            unNamed.Points.Add(new List<Point>()
            {
                new Point(0,0),
                new Point(10.0, 0),
                new Point(10.0, 7.0),
                new Point(7.0, 7.0),
                new Point(7.0, 10.0),
                new Point(0, 10.0)
            });
            this.Add(unNamed);

            Room masterBedroom = new Room()
            {
                Label = Properties.Resources.MasterBedroom,
                Points = new List<List<Point>>()
            };
            // A 4 by 5 rectangle anchored at the origin.
            masterBedroom.Points.Add(new List<Point>()
            {
                new Point(0, 0),
                new Point(4.0, 0),
                new Point(4.0, 5.0),
                new Point(0, 5.0)
            });
            this.Add(masterBedroom);

            Room guestBedroom = new Room()
            {
                Label = Properties.Resources.GuestBedroom,
                Points = new List<List<Point>>()
            };
            // Spans x 2 to 7 and y 7 to 10, sharing the edge x = 2 with the bath and ending at the
            // notch edge x = 7.
            guestBedroom.Points.Add(new List<Point>()
            {
                new Point(2.0, 10.0),
                new Point(7.0, 10.0),
                new Point(7.0, 7.0),
                new Point(2.0, 7.0)
            });
            this.Add(guestBedroom);

            Room bath = new Room()
            {
                Label = Properties.Resources.Bath,
                Points = new List<List<Point>>()
            };
            bath.Points.Add(new List<Point>()
            {
                new Point(0, 10.0),
                new Point(2.0, 10.0),
                new Point(2.0, 7.0),
                new Point(0, 7.0)
            });
            this.Add(bath);

            Room kitchen = new Room()
            {
                Label = Properties.Resources.Kitchen,
                Points = new List<List<Point>>()
            };
            // Sits directly above the living room, and the two share the edge y = 4 from x 6 to
            // 10.
            kitchen.Points.Add(new List<Point>()
            {
                new Point(6.0, 7.0),
                new Point(10.0, 7.0),
                new Point(10.0, 4.0),
                new Point(6.0, 4.0)
            });
            this.Add(kitchen);

            Room livingRoom = new Room()
            {
                Label = Properties.Resources.LivingRoom,
                Points = new List<List<Point>>()
            };
            livingRoom.Points.Add(new List<Point>()
            {
                new Point(6.0, 4.0),
                new Point(10.0, 4.0),
                new Point(10.0, 0),
                new Point(6.0, 0)
            });
            this.Add(livingRoom);
        }
    }
}
