-- Rows that reach the real server from other systems: e-tickets sold through the web booking site,
-- here for bookings 1000001 and 1000002 (a new data folder's first bookings), and the station
-- gates' scans of e-tickets and of ticket book tickets. Loaded when a run or test names this file
-- after the data folder.
INSERT OR IGNORE INTO dwt_etickets (id, saledate, saletime, ticketnumber, bookingid, tickettype, passengertype, passengers,
  trips, origin, destination, paidfare) VALUES
(8001, '2024-05-13', '10:12', '7000001', '1000001', 'Return', 'Adult', 1, 2, 'Domestic Airport', 'Central', 36),
(8002, '2024-05-13', '10:12', '7000002', '1000001', 'Return', 'Child', 1, 2, 'Domestic Airport', 'Central', 18),
(8003, '2024-05-14', '08:30', '7000003', '1000002', 'Single', 'Adult', 1, 1, 'Roma Street', 'International Airport', 20);
INSERT OR IGNORE INTO dwt_ticket_scans (id, ticketnumber, traveldate, origstation, origtime, deststation, desttime) VALUES
(8001, '7000001', '2024-05-20', 'Domestic Airport', '09:05', 'Central', '09:29'),
(8002, '7000001', '2024-05-24', 'Central', '15:40', 'Domestic Airport', '16:02'),
(8003, '100003', '2024-05-21', 'Roma Street', '07:55', 'Domestic Airport', '08:20'),
(8004, '100004', '2024-05-21', 'Roma Street', '07:55', '', '');
