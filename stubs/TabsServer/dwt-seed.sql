-- Rows that reach the real server's data warehouse from other systems (the Translink ticket and card
-- systems, the EMV card system, the web booking site). Loaded when a run or test names this file
-- after the data folder. Amounts include GST.
INSERT OR IGNORE INTO dwt_stations (name, stopid, zone, terminal) VALUES
('Domestic Airport', '600029', 2, 'Domestic'), ('International Airport', '600030', 2, 'International'),
('Central', '600010', 1, NULL), ('Roma Street', '600011', 1, NULL), ('Fortitude Valley', '600012', 1, NULL),
('Nundah', '600014', 2, NULL);
INSERT OR IGNORE INTO dwt_tickets (id, saledate, saletime, origin, destination, machinetype, machinenumber, sellingstation,
  facilityid, salepointname, employeeid, staff, ticketnumber, tickettype, passengertype, passengers, productname, paidfare,
  calculatedfare, qrfare, jalnoniafare, trips, pay1desc, pay1amount, pay2desc, pay2amount) VALUES
(9001, '2024-05-13', '07:15', 'Domestic Airport', 'Central', 'TOT', 'D01', 'Domestic Airport', 'F100', 'Domestic Ticket Office', '1001', 'Jane Smith', 'T1001', 'Single', 'Adult', 1, 'Airtrain Single', 20, 20, 5, 15, 1, 'Cash', 20, NULL, NULL),
(9002, '2024-05-13', '08:40', 'Central', 'International Airport', 'AVVM', 'C05', 'Central', 'F200', NULL, '', '', 'T1002', 'Return', 'Adult', 2, 'Airtrain Return', 68, 72, 18, 54, 4, 'Card', 68, NULL, NULL),
(9003, '2024-05-13', '17:05', 'International Airport', 'Roma Street', 'TOT', 'I02', 'International Airport', 'F110', 'International Ticket Office', '1002', 'Tom Brown', 'T1003', 'Single', 'Concession', 1, 'Airtrain Single', 10, 10, 2.5, 7.5, 1, 'Cash', 5, 'Card', 5),
(9004, '2024-05-13', '17:30', 'Domestic Airport', 'Fortitude Valley', 'TOT', 'D01', 'Domestic Airport', 'F100', 'Domestic Ticket Office', '1001', 'Jane Smith', 'T1004', 'Single', 'Adult', -1, 'Airtrain Single', -20, -20, -5, -15, -1, 'Cash', -20, NULL, NULL),
(9005, '2024-05-14', '09:10', 'Nundah', 'Domestic Airport', 'OC', 'N01', 'Nundah', 'F300', 'Queensland Rail', '1003', 'Ann Lee', '', 'Single', 'Adult', 1, 'Crew Travel', 0, 0, 0, 0, 1, NULL, NULL, NULL, NULL),
(9006, '2024-05-14', '12:00', 'Central', 'Nundah', 'AVVM', 'C05', 'Central', 'F200', NULL, '', '', 'T1006', 'Single', 'Child', 1, 'Suburban Single', 3.5, 3.5, 3.5, 0, 1, 'Card', 3.5, NULL, NULL),
(9007, '2024-09-10', '07:30', 'Nundah', 'Domestic Airport', 'OC', 'N01', 'Nundah', 'F300', 'Queensland Rail', '1003', 'Ann Lee', 'T1007', 'Single', 'Adult', 1, 'Airtrain Single', 0.5, 0.5, 0.1, 0.4, 1, 'Cash', 0.5, NULL, NULL),
(9008, '2024-09-14', '11:00', 'Central', 'International Airport', 'AVVM', 'C05', 'Central', 'F200', NULL, '', '', 'T1008', 'Single', 'Concession', 1, 'Airtrain Single', 0.5, 0.5, 0.1, 0.4, 1, 'Card', 0.5, NULL, NULL);
INSERT OR IGNORE INTO dwt_cardtrips (id, system, saledate, saletime, origin, destination, cardnumber, fareinstrument,
  passengertype, tokentype, fullfare, basefare, loyalty, jalnoniarevenue, translinkrevenue, trips) VALUES
(9001, 'GO', '2012-06-05', '08:00', 'Domestic Airport', 'Central', '308500000001', '', 'Adult', '', 15.8, 15.8, 0, 13.9, 1.9, 1),
(9002, 'GO', '2012-06-05', '23:30', 'Central', '', '308500000002', '', 'Adult', '', 15.8, 15.8, 0, 13.9, 1.9, 1),
(9003, 'GO', '2024-05-13', '07:45', 'Domestic Airport', 'Roma Street', '3085220012345678', 'FI-1001', 'Adult', '', 20, 17.5, 0.5, 15, 2.5, 1),
(9004, 'GO', '2024-05-13', '11:00', 'International Airport', 'Central', '3085220087654321', 'FI-1002', 'Concession', '', 10, 8.75, 0, 7.5, 1.25, 1),
(9005, 'GO', '2024-05-14', '02:30', 'Central', '', '3085220012345678', 'FI-1001', 'Adult', '', 20, 20, 0, 17, 3, 1),
(9006, 'GO', '2024-09-10', '07:40', 'Central', 'Domestic Airport', '3085220012345678', 'FI-1001', 'Adult', '', 20, 0.5, 0, 0.4, 0.1, 1),
(9007, 'GO', '2024-09-10', '12:00', 'Nundah', 'International Airport', '3085220087654321', 'FI-1002', 'Concession', '', 10, 0.5, 0, 0.4, 0.1, 1),
(9008, 'GO', '2024-09-14', '10:00', 'Central', 'Domestic Airport', '3085220055555555', 'FI-1003', 'Child', '', 10, 0.5, 0, 0.4, 0.1, 1),
(9009, 'EMV', '2024-05-13', '08:15', 'Domestic Airport', 'Central', '', 'EMV-4111', 'Adult', 'Visa', 20, 20, 0, 17, 3, 1),
(9010, 'EMV', '2024-05-13', '18:20', 'Roma Street', 'International Airport', '', 'EMV-5500', 'Adult', 'Mastercard', 20, 20, 0, 17, 3, 1),
(9011, 'EMV', '2024-05-14', '09:00', 'Central', '', '', 'EMV-4111', 'Adult', 'Visa', 20, 20, 0, 17, 3, 1),
(9012, 'EMV', '2024-09-10', '16:00', 'Central', 'Domestic Airport', '', 'EMV-4111', 'Adult', 'Visa', 20, 0.5, 0, 0.4, 0.1, 1);
INSERT OR IGNORE INTO dwt_etickets (id, saledate, saletime, ticketnumber, bookingid, tickettype, passengertype, passengers,
  trips, origin, destination, paidfare) VALUES
(9001, '2024-05-13', '10:12', 'ET1001', '5001', 'Single', 'Adult', 1, 1, 'Domestic Airport', 'Central', 20),
(9002, '2024-05-13', '19:40', 'ET1002', '5002', 'Return', 'Adult', 2, 4, 'Central', 'International Airport', 72),
(9003, '2024-06-02', '08:05', 'ET1003', '5003', 'Single', 'Child', 1, 1, 'International Airport', 'Roma Street', 10);
INSERT OR IGNORE INTO dwt_tl_transactions (id, saledate, saletime, facilityid, salepoint, deviceid, staff, kind, cardtype,
  amount, payment) VALUES
(9001, '2024-05-13', '06:55', 'F100', 'Domestic Ticket Office', 'D01', 'Jane Smith', 'Shift Start', '', 0, ''),
(9002, '2024-05-13', '09:00', 'F100', 'Domestic Ticket Office', 'D01', 'Jane Smith', 'Go Explore', 'Go Explore Day Pass', 10, 'Cash'),
(9003, '2024-05-13', '10:30', 'F110', 'International Ticket Office', 'I02', 'Tom Brown', 'Add Value', 'go card', 50, 'Card'),
(9004, '2024-05-13', '11:00', 'F110', 'International Ticket Office', 'I02', 'Tom Brown', 'Deposit', 'go card', 10, 'Cash'),
(9005, '2024-05-13', '14:00', 'F100', 'Domestic Ticket Office', 'D01', 'Jane Smith', 'Go Explore', 'Go Explore Day Pass', 10, 'Card'),
(9006, '2024-05-13', '15:00', 'F100', 'Domestic Ticket Office', 'D01', 'Jane Smith', 'Shift End', '', 0, '');
