-- Rows that reach the real server from the web booking site: what a web booking adds to the booking
-- the reservation window keeps (its promo code, a donation its customer made and how it was paid),
-- here for bookings 1000001 and 1000002 (a new data folder's first bookings). Loaded when a run or
-- test names this file after the data folder.
INSERT OR IGNORE INTO dwt_web_bookings (bookingid, promocode, donation, paymentmethod) VALUES
(1000001, 'WINTER24', 5, 'Visa'),
(1000002, '', 2.5, 'Mastercard');
