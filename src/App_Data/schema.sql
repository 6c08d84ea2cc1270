CREATE TABLE BookingClients (ClientMail TEXT PRIMARY KEY);
